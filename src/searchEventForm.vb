''' <summary>
''' Lists events from the shared tableEvents in foundRecordsDataGrid and lets the user pick one to
''' edit or delete. Rows are filled in three ways: the whole list, a word search on the event text,
''' or a day-and-month filter, and on load by the entries of displayedEventsIndex when showEOD is
''' set. Each row holds the date, a label (type "B" and "D" records get a "Naissance de " or
''' "Disparition de " prefix), and the record's index. A row click copies that index into the shared
''' selectedEventIndex. The modify and delete buttons then act on that position in tableEvents, so a
''' row must be clicked before either is used.
''' </summary>
Public Class searchEventForm
    Private Sub abortButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abortButton.Click
        Me.Close()
    End Sub

    Private Sub ListAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListAllButton.Click
        Dim selectSearchArray() As String
        Dim displayname As String
        Dim aEventRecord As New eventRecord
        ' Unchecking first lets the CheckedChanged handler run its own Rows.Clear and disable the
        ' date controls before the grid is refilled below.
        SearchDateCheckBox.Checked = False
        foundRecordsDataGrid.Rows.Clear()
        ' The grid is writable only while rows are added and is locked again at the end, so the
        ' user cannot edit the listed values.
        foundRecordsDataGrid.ReadOnly = False
        ' Emptying the box fires TextChanged, which disables searchButton because the trimmed
        ' length is 0.
        searchTextBox.Text = ""

        For Each aEventRecord In tableEvents
            displayname = ""
            Select Case aEventRecord.rectype
                Case "B"
                    displayname = "Naissance de " & aEventRecord.Text
                Case "D"
                    displayname = "Disparition de " & aEventRecord.Text
                Case Else
                    displayname = aEventRecord.Text
            End Select


            ' Column order is date, label, index; the click handler reads the index back from
            ' column 2.
            selectSearchArray = New String() {aEventRecord.targetDate.Date, displayname, aEventRecord.index}
            foundRecordsDataGrid.Rows.Add(selectSearchArray)
        Next aEventRecord
        foundRecordsDataGrid.ReadOnly = True
    End Sub

    Private Sub searchTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchTextBox.TextChanged
        ' At least three characters are needed after trimming: "ab " trims to "ab", length 2, so
        ' the button stays off.
        If Len(Trim(searchTextBox.Text)) > 2 Then
            searchButton.Enabled = True
        Else
            searchButton.Enabled = False
        End If
    End Sub

    Private Sub searchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchButton.Click
        Dim searchstr As String
        Dim lettercount As Integer
        Dim displayname As String
        Dim selectSearchArray() As String
        Dim words() As String
        Dim aEventRecord As New eventRecord

        foundRecordsDataGrid.Rows.Clear()
        words = New String() {}
        Dim testedWord As String

        foundRecordsDataGrid.Rows.Clear()
        foundRecordsDataGrid.ReadOnly = False

        searchstr = Trim(searchTextBox.Text)

        ' InStr is 1-based and returns 0 when there is no space; because searchstr is trimmed, it
        ' never returns 1, so the test below splits whenever a space exists.
        lettercount = InStr(searchstr, " ")
        Do While Len(searchstr) > 0
            ' Grows the array by one slot per word; the new word always goes in the last slot.
            ReDim Preserve words(words.Length)
            If lettercount > 1 Then
                ' Takes the word plus its space, then drops the space: for "jean paul" InStr gives
                ' 5, Substring(0, 5) is "jean ", RTrim leaves "jean", and the remainder trims to
                ' "paul".
                words(words.Length - 1) = RTrim(searchstr.Substring(0, lettercount))
                ' Trimming the remainder skips runs of spaces, so "a   b" still yields only "a"
                ' and "b".
                searchstr = Trim(searchstr.Substring(lettercount))
                lettercount = InStr(searchstr, " ")
            Else
                words(words.Length - 1) = searchstr.Substring(0)
                searchstr = ""
            End If
        Loop


        ' A record matches when any word occurs anywhere in its Text, ignoring case; the type
        ' prefix is not searched.
        For Each aEventRecord In tableEvents
            For Each testedWord In words
                If InStr(aEventRecord.Text.ToLower, testedWord.ToLower) > 0 Then
                    displayname = ""
                    Select Case aEventRecord.rectype
                        Case "B"
                            displayname = "Naissance de " & aEventRecord.Text
                        Case "D"
                            displayname = "Disparition de " & aEventRecord.Text
                        Case Else
                            displayname = aEventRecord.Text
                    End Select
                    selectSearchArray = New String() {aEventRecord.targetDate, displayname, aEventRecord.index}
                    foundRecordsDataGrid.Rows.Add(selectSearchArray)
                    ' Stops at the first matching word so a record is never listed twice.
                    Exit For
                End If
            Next

        Next aEventRecord
        foundRecordsDataGrid.ReadOnly = True
    End Sub


    Private Sub foundRecordsDataGrid_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles foundRecordsDataGrid.CellMouseClick
        Dim rowIndex As Integer
        Dim aRow As DataGridViewRow

        ' Uses the grid's current cell rather than the event arguments; Y is -1 when there is no
        ' current cell, such as in an empty grid.
        rowIndex = foundRecordsDataGrid.CurrentCellAddress.Y
        If rowIndex < 0 Then
            Exit Sub
        End If
        aRow = foundRecordsDataGrid.Rows(rowIndex)
        foundRecordsDataGrid.Rows(rowIndex).Selected = True

        ' A row with an empty label disables both action buttons, so they never act on a stale
        ' selectedEventIndex.
        If Len(aRow.Cells(1).Value) > 0 Then
            searchModifButton.Enabled = True
            searchDeleteButton.Enabled = True

            ' Val turns the index text into a number; the delete handler uses it directly as a
            ' position in tableEvents.
            selectedEventIndex = Val(aRow.Cells(2).Value)

        Else
            searchModifButton.Enabled = False
            searchDeleteButton.Enabled = False
        End If
    End Sub

    Private Sub searchModifButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchModifButton.Click
        ' The edit form is shown with the shared editEventContext set; the record to edit is the
        ' one chosen by the last row click.
        editEventContext = 1 'évènement seul
        editEventForm.Show()
        Me.Close()
    End Sub

    Private Sub searchDeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchDeleteButton.Click
        Dim questionToUser As MsgBoxResult
        Dim msgForUser As String
        Dim msgReponse As MsgBoxResult

        msgForUser = ""
        ' Types other than "B" and "D" get no prefix, so the question shows only the text.
        Select Case tableEvents(selectedEventIndex).recType
            Case "B"
                msgForUser = "Naissance de "
            Case "D"
                msgForUser = "Disparition de "
        End Select

        questionToUser = MsgBox("voulez-vous vraiment supprimer l'évènement: " & msgForUser & tableEvents(selectedEventIndex).Text & " ?", vbYesNo)
        If questionToUser = vbYes Then
            ' The shared routines below run after RemoveAt, so each works on the shortened list.
            tableEvents.RemoveAt(selectedEventIndex)
            reindexEvents()
            saveEventsOnDisk()
            displayEvents()
            msgReponse = MsgBox("L'évènement a bien été supprimé." & vbCrLf & "Voulez-vous modifier ou supprimer d'autres évènements?", vbYesNo)
            If msgReponse = MsgBoxResult.Yes Then
                ' Refreshes the grid with the remaining records; the action buttons stay disabled
                ' until a new row is clicked.
                ListAllButton_Click(sender, e)
                ListAllButton.Enabled = True
                searchDeleteButton.Enabled = False
                searchModifButton.Enabled = False
                searchTextBox.Enabled = True
                SearchDateCheckBox.Enabled = True
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub SearchDateCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchDateCheckBox.CheckedChanged
        If SearchDateCheckBox.Checked Then
            searchTextBox.Text = ""
            searchTextBox.Enabled = False
            DayUpDown.Value = selectedDay.Day
            DayUpDown.Enabled = True
            MonthComboBox.SelectedIndex = selectedDay.Month - 1
            MonthComboBox.Enabled = True
            searchButton.Enabled = False
            ' Setting the day and month above fires their handlers only when a value changes, so
            ' this call fills the grid even if they were already at selectedDay.
            dateChange()
        Else
            searchTextBox.Enabled = True
            DayUpDown.Value = selectedDay.Day
            DayUpDown.Enabled = False
            MonthComboBox.SelectedIndex = selectedDay.Month - 1
            MonthComboBox.Enabled = False
            searchButton.Enabled = False
            ' Must come after the day and month resets, since those can fire dateChange and refill
            ' the grid.
            foundRecordsDataGrid.Rows.Clear()
        End If

    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthComboBox.SelectedIndexChanged
        ' SelectedIndex is 0-based, so index 1 is month 2. February allows 29 so that 29 February
        ' events can be picked. Lowering the maximum pulls the value down: day 31 then April gives
        ' day 30, which fires ValueChanged and runs dateChange again.
        Select Case MonthComboBox.SelectedIndex + 1
            Case 2
                DayUpDown.Maximum = 29
            Case 4, 6, 9, 11
                DayUpDown.Maximum = 30
            Case Else
                DayUpDown.Maximum = 31
        End Select
        dateChange()
    End Sub

    Private Sub DayUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayUpDown.ValueChanged
        dateChange()
    End Sub
    Private Sub dateChange()
        Dim displayname As String
        Dim selectSearchArray() As String
        Dim aEventRecord As New eventRecord

        foundRecordsDataGrid.Rows.Clear()

        For Each aEventRecord In tableEvents
            ' Year is ignored, so an event matches on its day and month in any year.
            If aEventRecord.targetDate.Day = DayUpDown.Value And aEventRecord.targetDate.Month = MonthComboBox.SelectedIndex + 1 Then
                displayname = ""
                Select Case aEventRecord.rectype
                    Case "B"
                        displayname = "Naissance de " & aEventRecord.Text
                    Case "D"
                        displayname = "Disparition de " & aEventRecord.Text
                    Case Else
                        displayname = aEventRecord.Text
                End Select
                selectSearchArray = New String() {aEventRecord.targetDate, displayname, aEventRecord.index}
                foundRecordsDataGrid.Rows.Add(selectSearchArray)
            End If
        Next aEventRecord

    End Sub

    Private Sub searchEventForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The month is set before the day so the day maximum is adjusted before the day value is
        ' assigned. Both assignments can fire dateChange and fill the grid with selectedDay's
        ' events.
        MonthComboBox.SelectedIndex = selectedDay.Month - 1
        DayUpDown.Value = selectedDay.Day
        ' When showEOD is set, the list built by dateChange is replaced.
        If showEOD Then
            ' The events shown in the main window instead: slot 0 is skipped, entries from 1 on
            ' are positions in tableEvents.
            foundRecordsDataGrid.Rows.Clear()
            ' The loop does nothing when the array has at most one entry.
            For Index As Integer = 1 To displayedEventsIndex.Length - 1
                Dim aEventRecord As eventRecord = tableEvents(displayedEventsIndex(Index))
                Dim displayname As String = aEventRecord.Text
                Select Case aEventRecord.recType
                    Case "B"
                        displayname = "Naissance de " & aEventRecord.Text
                    Case "D"
                        displayname = "Disparition de " & aEventRecord.Text
                End Select
                ' displayname starts as the plain text, so types other than "B" and "D" keep it
                ' without a prefix.
                foundRecordsDataGrid.Rows.Add(New String() {aEventRecord.targetDate, displayname, aEventRecord.index})
            Next
            ' Reset so this list appears only for the opening that asked for it.
            showEOD = False
        End If
    End Sub
End Class
