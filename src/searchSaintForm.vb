''' <summary>
''' Lets the user look up and edit the saint name stored for a calendar day in the shared
''' tableSaints array. Choosing a day and month runs updateDisplay, which shows the matching entry
''' and keeps that entry's index field in foundIndex. A text search walks the array from searchIndex
''' and moves the day and month controls to the first hit, and their change handlers then redo the
''' lookup. Confirming an edit writes the new name back into the array, saves it to disk, refreshes
''' the saint-of-the-day display and closes the form.
''' </summary>
Public Class searchSaintForm
    Private foundIndex As Integer
    Private searchIndex As Integer
    ''' <summary>
    ''' The modify button is enabled only when the trimmed text differs from the stored name and is
    ''' longer than five characters, so an unchanged name or "Jean" (4 characters) leaves it
    ''' disabled.
    ''' </summary>
    Private Sub displayTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles displayTextBox.TextChanged
        If Trim(displayTextBox.Text) = tableSaints(foundIndex).Text Then
            ModifButton.Enabled = False
        Else
            If Len(Trim(displayTextBox.Text)) > 5 Then
                ModifButton.Enabled = True
            Else
                ModifButton.Enabled = False
            End If
        End If
    End Sub

    Private Sub searchSaintForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        dayUpDown.Value = selectedDay.Date.Day
        monthComboBox.SelectedIndex = selectedDay.Date.Month - 1
    End Sub

    Private Sub abortButton_Click(sender As System.Object, e As System.EventArgs) Handles abortButton.Click
        Me.Close()
    End Sub

    Private Sub dayUpDown_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dayUpDown.ValueChanged
        updateDisplay()
    End Sub

    Private Sub monthComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles monthComboBox.SelectedIndexChanged
        ' February always allows 29 days, whatever the year; the other months get 30 or 31.
        Select Case monthComboBox.SelectedIndex + 1
            Case 2
                dayUpDown.Maximum = 29
            Case 4, 6, 9, 11
                dayUpDown.Maximum = 30
            Case Else
                dayUpDown.Maximum = 31
        End Select
        updateDisplay()
    End Sub

    Private Sub updateDisplay()
        Dim index As Integer = 0
        displayTextBox.Text = ""
        ' Stops at the first entry whose month and day match, or at the end of the array; if
        ' nothing matches, the box stays empty and foundIndex keeps its previous value.
        While displayTextBox.Text = ""
            With tableSaints(index)
                If .Month = monthComboBox.SelectedIndex + 1 And .day = dayUpDown.Value Then
                    foundIndex = .index
                    displayTextBox.Text = .Text
                    dateTextBox.Text = CStr(dayUpDown.Value) & "  " & monthComboBox.SelectedItem

                End If
            End With
            index = index + 1
            If index > tableSaints.Length - 1 Then Exit While
        End While

    End Sub

    Private Sub ModifButton_Click(sender As System.Object, e As System.EventArgs) Handles ModifButton.Click
        Dim saint As saintRecord
        If MsgBox("Voulez-vous vraiment remplacer " & tableSaints(foundIndex).Text & " par " & displayTextBox.Text & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' The record is changed in the array before saving, so the file and the refreshed
            ' display both get the new name.
            saint = tableSaints(foundIndex)
            saint.Text = displayTextBox.Text
            tableSaints(foundIndex) = saint
            saveSaintsOnDisk()
            displaySaintDuJour()
            Me.Close()
        Else

            ' Restoring the stored name fires TextChanged, which disables the modify button again.
            displayTextBox.Text = tableSaints(foundIndex).Text
        End If

    End Sub

    Private Sub searchTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles searchTextBox.TextChanged
        If Len(Trim(searchTextBox.Text)) > 0 Then
            searchButton.Enabled = True
            searchNextButton.Enabled = False
            ' Any change to the search text restarts the search from the first entry and disables
            ' Next until a new hit.
            searchIndex = 0
        Else
            searchButton.Enabled = False
            searchNextButton.Enabled = False
            searchIndex = 0
        End If
    End Sub

    Private Sub searchButton_Click(sender As System.Object, e As System.EventArgs) Handles searchButton.Click

        searchSaint()
    End Sub

    Private Sub searchNextButton_Click(sender As System.Object, e As System.EventArgs) Handles searchNextButton.Click
        ' Starts one past the last hit so the same entry is not found twice.
        searchIndex = searchIndex + 1
        searchSaint()
    End Sub

    Private Sub searchSaint()
        Dim i As Integer = searchIndex

        While i <= tableSaints.Length - 1

            ' Case-insensitive substring match on the trimmed search text; with no further hit,
            ' the controls and searchIndex are left unchanged.
            If InStr(tableSaints(i).Text.ToLower, Trim(searchTextBox.Text.ToLower)) > 0 Then
                searchIndex = i

                ' Raising Maximum first keeps a day such as 31 from being rejected while the
                ' current month allows fewer days.
                dayUpDown.Maximum = 31
                dayUpDown.Value = tableSaints(i).day
                monthComboBox.SelectedIndex = tableSaints(i).Month - 1
                dateTextBox.Text = CStr(dayUpDown.Value) & "  " & monthComboBox.SelectedItem
                searchNextButton.Enabled = True
                searchButton.Enabled = False
                Exit While
            End If
            i = i + 1
        End While
    End Sub

    Private Sub searchDateCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles searchDateCheckBox.CheckedChanged
        ' Checked turns on date picking and turns off text search; unchecked does the reverse, and
        ' both reset the date controls to selectedDay.
        If searchDateCheckBox.Checked = True Then
            dayUpDown.Enabled = True
            dayUpDown.Maximum = 31
            dayUpDown.Value = selectedDay.Day
            monthComboBox.Enabled = True
            monthComboBox.SelectedIndex = selectedDay.Month - 1
            searchTextBox.Text = ""
            searchTextBox.Enabled = False
            dateTextBox.Text = CStr(dayUpDown.Value) & "  " & monthComboBox.SelectedItem
        Else
            dayUpDown.Enabled = False
            dayUpDown.Maximum = 31
            dayUpDown.Value = selectedDay.Day
            monthComboBox.Enabled = False
            monthComboBox.SelectedIndex = selectedDay.Month - 1
            searchTextBox.Text = ""
            searchTextBox.Enabled = True
        End If
    End Sub
End Class 'searchsaintform
