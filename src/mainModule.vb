''' <summary>
''' The records, tables, data files and date rules that every form calls, and the routines that
''' fill mainForm with the chosen day.
''' </summary>
Module mainModule

    ''' <summary>
    ''' A reminder ("R"), a birthday ("B") or another anniversary ("E"). A structure, so a copy
    ''' taken out of tableReminders changes nothing until the caller writes it back.
    ''' </summary>
    Public Structure remindRecord
        Public index As Integer
        Public recType As String
        ''' <summary>1 fixed date, 2 variable date, 3 date set from the month's end.</summary>
        Public dateType As Byte
        ''' <summary>For dateType 2, 1 to 12 or 0 for every month.</summary>
        Public Month As Byte
        ''' <summary>For dateType 2 the rank 0 to 4 (4 the last); for dateType 3 the days before
        ''' the month's last day.</summary>
        Public Day As Byte
        ''' <summary>For "B" and "E" the birth or origin year, 0 when unknown.</summary>
        Public Year As Integer
        ''' <summary>0 once, 1 every year, 2 every month, 3 every week.</summary>
        Public repeat As Byte
        ''' <summary>0 Sunday to 6 Saturday, or 7 a working day.</summary>
        Public weekDay As Byte
        Public notice As Byte
        Public recall As Byte
        Public Text As String
        Public targetDate As Date
        ''' <summary>Hidden until this date; noPostponement means none.</summary>
        Public skipUntil As Date
    End Structure

    ''' <summary>
    ''' A historic event: "B" birth, "D" death, "E" other; dateType 1 fixed, 2 variable (Day is
    ''' then the rank and Year 0).
    ''' </summary>
    Public Structure eventRecord
        Public index As Integer
        Public recType As String
        Public dateType As Byte
        Public Day As Byte
        Public Month As Byte
        Public Year As Integer
        Public weekDay As Byte
        Public Text As String
        Public targetDate As Date
    End Structure

    Public Structure saintRecord
        Public index As Integer
        Public day As Byte
        Public Month As Byte
        Public Text As String
    End Structure

    ''' <summary>The skipUntil of a reminder that is not postponed.</summary>
    Public Const noPostponement As Date = #7/26/1949#

    Public tableReminders As New List(Of remindRecord)
    Public tableEvents As New List(Of eventRecord)
    ''' <summary>1 January to 31 December with 29 February: index is the position.</summary>
    Public tableSaints(365) As saintRecord

    Public selectedReminderIndex As Integer
    Public selectedEventIndex As Integer
    Public selectedDay As Date
    Public currentDay As Date
    ''' <summary>0 add, 1 edit.</summary>
    Public editReminderContext As Integer
    Public editBirthdayContext As Integer
    Public editEventContext As Integer
    Public showROD As Boolean
    Public showEOD As Boolean
    ''' <summary>Slot 0 is unused; slots 1.. hold the table positions of the lines shown.</summary>
    Public displayedRemindersindex As Integer() = {0}
    Public displayedEventsIndex As Integer() = {0}

#Region "Data files"

    ''' <summary>A data file in the program's folder, beside Ephemeride.exe.</summary>
    Private Function dataPath(ByVal fileName As String) As String
        Return IO.Path.Combine(IO.Path.GetDirectoryName(GetType(mainModule).Assembly.Location), fileName)
    End Function

    Private Function fileDate(ByVal d As Date) As String
        Return d.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function readDate(ByVal s As String) As Date
        Return Date.ParseExact(s, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A text on one line of a data file: its backslashes and line breaks written \\, \r and \n.</summary>
    Private Function fileText(ByVal s As String) As String
        Return s.Replace("\", "\\").Replace(vbCr, "\r").Replace(vbLf, "\n")
    End Function

    Private Function readText(ByVal s As String) As String
        Return Text.RegularExpressions.Regex.Replace(s, "\\([\\rn])", Function(m) If(m.Groups(1).Value = "r", vbCr, If(m.Groups(1).Value = "n", vbLf, "\")))
    End Function

    ''' <summary>The fields of each line of a data file; a missing file has none.</summary>
    Private Function readRecords(ByVal fileName As String) As List(Of String())
        Dim records As New List(Of String())
        If IO.File.Exists(dataPath(fileName)) Then
            For Each line As String In IO.File.ReadAllLines(dataPath(fileName))
                If line.Length > 0 Then records.Add(line.Split(vbTab))
            Next
        End If
        Return records
    End Function

    Private Sub writeRecords(ByVal fileName As String, ByVal lines As List(Of String))
        IO.File.WriteAllLines(dataPath(fileName), lines)
    End Sub

    Private Sub loadSaintsFromDisk()
        Dim fields As List(Of String()) = readRecords("saints.txt")
        For i As Integer = 0 To tableSaints.Length - 1
            tableSaints(i).index = i
            tableSaints(i).day = fields(i)(0)
            tableSaints(i).Month = fields(i)(1)
            tableSaints(i).Text = fields(i)(2)
        Next
    End Sub

    Public Sub saveSaintsOnDisk()
        Dim lines As New List(Of String)
        For Each s As saintRecord In tableSaints
            lines.Add(Join(New String() {s.day, s.Month, s.Text}, vbTab))
        Next
        writeRecords("saints.txt", lines)
    End Sub

    ''' <summary>
    ''' Each line holds the fields in the order of reminder.ToArray, then targetDate and skipUntil.
    ''' </summary>
    Private Sub loadRemindersFromDisk()
        tableReminders.Clear()
        For Each f As String() In readRecords("reminders.txt")
            Dim r As New remindRecord
            r.index = f(0)
            r.recType = f(1)
            r.dateType = f(2)
            r.Month = f(3)
            r.Day = f(4)
            r.Year = f(5)
            r.repeat = f(6)
            r.weekDay = f(7)
            r.notice = f(8)
            r.recall = f(9)
            r.Text = readText(f(10))
            r.targetDate = readDate(f(11))
            r.skipUntil = readDate(f(12))
            tableReminders.Add(r)
        Next
    End Sub

    Public Sub saveRemindersOnDisk()
        Dim lines As New List(Of String)
        For Each r As remindRecord In tableReminders
            lines.Add(Join(New String() {r.index, r.recType, r.dateType, r.Month, r.Day, r.Year, r.repeat, r.weekDay,
                                         r.notice, r.recall, fileText(r.Text), fileDate(r.targetDate), fileDate(r.skipUntil)}, vbTab))
        Next
        writeRecords("reminders.txt", lines)
    End Sub

    Private Sub loadEventsFromDisk()
        tableEvents.Clear()
        For Each f As String() In readRecords("events.txt")
            Dim ev As New eventRecord
            ev.index = f(0)
            ev.recType = f(1)
            ev.dateType = f(2)
            ev.Day = f(3)
            ev.Month = f(4)
            ev.Year = f(5)
            ev.weekDay = f(6)
            ev.Text = readText(f(7))
            ev.targetDate = readDate(f(8))
            tableEvents.Add(ev)
        Next
    End Sub

    Public Sub saveEventsOnDisk()
        Dim lines As New List(Of String)
        For Each ev As eventRecord In tableEvents
            lines.Add(Join(New String() {ev.index, ev.recType, ev.dateType, ev.Day, ev.Month, ev.Year, ev.weekDay, fileText(ev.Text),
                                         fileDate(ev.targetDate)}, vbTab))
        Next
        writeRecords("events.txt", lines)
    End Sub

    ''' <summary>Sets each record's index to its position, as after a RemoveAt.</summary>
    Public Sub reindexReminders()
        For i As Integer = 0 To tableReminders.Count - 1
            Dim r As remindRecord = tableReminders(i)
            r.index = i
            tableReminders(i) = r
        Next
    End Sub

    Public Sub reindexEvents()
        For i As Integer = 0 To tableEvents.Count - 1
            Dim ev As eventRecord = tableEvents(i)
            ev.index = i
            tableEvents(i) = ev
        Next
    End Sub

    ''' <summary>Replaces the edited event (editEventContext 1) or appends a new one, then saves.</summary>
    Public Sub saveEvent(ByVal record As eventRecord)
        If editEventContext = 1 Then
            tableEvents(record.index) = record
        Else
            record.index = tableEvents.Count
            tableEvents.Add(record)
        End If
        saveEventsOnDisk()
    End Sub

#End Region

#Region "Date rules"

    Public Function computeEventTargetDateType1(ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As Date
        Return DateSerial(year, month, day)
    End Function

    ''' <summary>
    ''' The first date X that is the rank-th (0 to 3, or 4 the last) weekDay (0 Sunday to 6
    ''' Saturday, or 7 a working day, Monday to Friday) of month (1 to 12, or 0 any month) such
    ''' that X plus recall days falls on or after fromDate.
    ''' </summary>
    Public Function computeTargetDateType2(ByVal month As Integer, ByVal rank As Integer, ByVal weekDay As Integer, ByVal recall As Integer, ByVal fromDate As Date) As Date
        Dim firstDay As Date = fromDate.Date.AddDays(-recall)
        firstDay = DateSerial(firstDay.Year, firstDay.Month, 1)
        Do
            If month = 0 Or firstDay.Month = month Then
                Dim matches As New List(Of Date)
                For d As Integer = 0 To Date.DaysInMonth(firstDay.Year, firstDay.Month) - 1
                    Dim dayOfWeek As Integer = firstDay.AddDays(d).DayOfWeek
                    If dayOfWeek = weekDay Or (weekDay = 7 And dayOfWeek >= 1 And dayOfWeek <= 5) Then matches.Add(firstDay.AddDays(d))
                Next
                Dim x As Date = matches(If(rank = 4, matches.Count - 1, rank))
                If x.AddDays(recall) >= fromDate.Date Then Return x
            End If
            firstDay = firstDay.AddMonths(1)
        Loop
    End Function

    ''' <summary>
    ''' The first date X that lies daysBeforeEnd days before the last day of its month such that X
    ''' plus recall days falls on or after fromDate.
    ''' </summary>
    Public Function computeTargetDateType3(ByVal daysBeforeEnd As Integer, ByVal recall As Integer, ByVal fromDate As Date) As Date
        Dim firstDay As Date = fromDate.Date.AddDays(-recall)
        firstDay = DateSerial(firstDay.Year, firstDay.Month, 1)
        Do
            Dim x As Date = firstDay.AddMonths(1).AddDays(-1 - daysBeforeEnd)
            If x.AddDays(recall) >= fromDate.Date Then Return x
            firstDay = firstDay.AddMonths(1)
        Loop
    End Function

    ''' <summary>
    ''' The occurrence of a reminder, birthday or anniversary around day d: its first occurrence X
    ''' such that X plus recall days falls on or after d.
    ''' </summary>
    Public Function computeReminderTargetDate(ByVal r As remindRecord, ByVal d As Date) As Date
        Dim x As Date
        d = d.Date
        Select Case r.dateType
            Case 2
                Return computeTargetDateType2(r.Month, r.Day, r.weekDay, r.recall, d)
            Case 3
                x = computeTargetDateType3(r.Day, r.recall, d)
                ' Every year: the same rule, in its own month only.
                Do While r.repeat = 1 And x.Month <> r.Month
                    x = computeTargetDateType3(r.Day, 0, x.AddDays(1))
                Loop
                Return x
        End Select
        If r.recType <> "R" Then
            ' Year is the birth or origin year: the date comes back every year.
            x = DateSerial(d.AddDays(-r.recall).Year, r.Month, r.Day)
            If x.AddDays(r.recall) < d Then x = DateSerial(x.Year + 1, r.Month, r.Day)
            Return x
        End If
        Dim first As Date = DateSerial(r.Year, r.Month, r.Day)
        Dim n As Integer = 0
        x = first
        Do While r.repeat > 0 And x.AddDays(r.recall) < d
            n = n + 1
            Select Case r.repeat
                Case 1
                    x = first.AddYears(n)
                Case 2
                    ' AddMonths from the first date keeps its day, or the month's last day.
                    x = first.AddMonths(n)
                Case Else
                    x = first.AddDays(7 * n)
            End Select
        Loop
        Return x
    End Function

#End Region

#Region "Main window"

    ''' <summary>
    ''' Reads the tables, brings their target dates to today, shows today and starts dayTimer.
    ''' </summary>
    Public Sub initData()
        currentDay = Now.Date
        loadSaintsFromDisk()
        loadRemindersFromDisk()
        loadEventsFromDisk()
        For i As Integer = 0 To tableReminders.Count - 1
            Dim r As remindRecord = tableReminders(i)
            r.targetDate = computeReminderTargetDate(r, currentDay)
            tableReminders(i) = r
        Next
        For i As Integer = 0 To tableEvents.Count - 1
            Dim ev As eventRecord = tableEvents(i)
            If ev.dateType = 1 Then
                ev.targetDate = computeEventTargetDateType1(ev.Day, ev.Month, currentDay.Year)
            Else
                ev.targetDate = computeTargetDateType2(ev.Month, ev.Day, ev.weekDay, 0, DateSerial(currentDay.Year, 1, 1))
            End If
            tableEvents(i) = ev
        Next
        mainForm.mainDatePicker.Value = currentDay
        displayDate()
        ' The designer leaves the timer off; dayTimer_Tick restarts it after each tick.
        mainForm.dayTimer.Start()
    End Sub

    Public Sub displayDate()
        selectedDay = mainForm.mainDatePicker.Value.Date
        mainForm.WeekdayLabel.Text = StrConv(Format(selectedDay, "dddd"), VbStrConv.ProperCase)
        mainForm.dateLabel.Text = selectedDay.Day
        mainForm.monthYearLabel.Text = StrConv(Format(selectedDay, "MMMM yyyy"), VbStrConv.ProperCase)
        mainForm.dayOfYearLabel.Text = selectedDay.DayOfYear & " ième jour de l'année"
        displaySaintDuJour()
        displayEvents()
        displayReminders()
    End Sub

    Public Sub displaySaintDuJour()
        ' A leap year gives every day and month its position in tableSaints.
        mainForm.saintDuJourLabel.Text = tableSaints(DateSerial(2000, selectedDay.Month, selectedDay.Day).DayOfYear - 1).Text
    End Sub

    ''' <summary>
    ''' Lists the events of selectedDay, oldest first, and keeps their positions in
    ''' displayedEventsIndex.
    ''' </summary>
    Public Sub displayEvents()
        Dim shown As New List(Of Integer)
        For i As Integer = 0 To tableEvents.Count - 1
            Dim ev As eventRecord = tableEvents(i)
            If (ev.dateType = 1 And ev.Day = selectedDay.Day And ev.Month = selectedDay.Month) _
            OrElse (ev.dateType = 2 AndAlso computeTargetDateType2(ev.Month, ev.Day, ev.weekDay, 0, selectedDay) = selectedDay) Then
                shown.Add(i)
            End If
        Next
        ' OrderBy is stable: events of the same year keep their table order.
        shown = shown.OrderBy(Function(i) tableEvents(i).Year).ToList()
        Dim lines As New List(Of String)
        For Each i As Integer In shown
            Dim ev As eventRecord = tableEvents(i)
            Dim line As String = ev.Text
            Select Case ev.recType
                Case "B"
                    line = "Naissance de " & ev.Text
                Case "D"
                    line = "Disparition de " & ev.Text
            End Select
            If ev.dateType = 1 Then line = ev.Year & " : " & line
            lines.Add(line)
        Next
        shown.Insert(0, 0)
        mainForm.eventsTextBox.Text = Join(lines.ToArray(), vbNewLine)
        displayedEventsIndex = shown.ToArray()
    End Sub

    ''' <summary>
    ''' Lists the reminders, birthdays and anniversaries whose occurrence around selectedDay puts
    ''' selectedDay within their notice and recall days, and keeps their positions in
    ''' displayedRemindersindex.
    ''' </summary>
    Public Sub displayReminders()
        Dim lines As New List(Of String)
        Dim shown As New List(Of Integer) From {0}
        For i As Integer = 0 To tableReminders.Count - 1
            Dim r As remindRecord = tableReminders(i)
            Dim x As Date = computeReminderTargetDate(r, selectedDay)
            If selectedDay < x.AddDays(-r.notice) Or selectedDay > x.AddDays(r.recall) Then Continue For
            If r.skipUntil > noPostponement And x < r.skipUntil Then Continue For
            Dim line As String = r.Text
            If r.recType = "B" Then line = "Anniversaire de " & r.Text
            If r.recType <> "R" And r.Year > 0 Then line = line & " (" & (x.Year - r.Year) & " ans)"
            If x <> selectedDay Then line = Format(x, "dd/MM") & " : " & line
            lines.Add(line)
            shown.Add(i)
        Next
        mainForm.RemindersTextBox.Text = Join(lines.ToArray(), vbNewLine)
        displayedRemindersindex = shown.ToArray()
    End Sub

#End Region

End Module
