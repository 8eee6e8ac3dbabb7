Imports System.Reflection
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Runs the program's forms for the tests on one thread with a message loop, starts mainForm as
''' My.Application does, and answers the message boxes that the forms show.
''' </summary>
Friend Module ProgramDriver
    Private marshal As Control
    Private ReadOnly answers As New Queue(Of MsgBoxResult)
    ''' <summary>The texts of the message boxes answered since the program was last started.</summary>
    Friend ReadOnly messages As New List(Of String)
    Private shippedSaints As Byte()

    Friend ReadOnly Property Forms As Global.Ephemeride.My.MyProject.MyForms
        Get
            Return Global.Ephemeride.My.MyProject.Forms
        End Get
    End Property

    Friend Function dataFile(ByVal name As String) As String
        Return IO.Path.Combine(IO.Path.GetDirectoryName(GetType(mainForm).Assembly.Location), name)
    End Function

    ''' <summary>Runs a test's steps on the forms' thread and rethrows what they throw.</summary>
    Friend Sub OnUi(ByVal steps As Action)
        If marshal Is Nothing Then
            Dim ready As New ManualResetEventSlim()
            Dim ui As New Thread(Sub()
                                     marshal = New Control()
                                     marshal.CreateControl()
                                     Dim boxTimer As New Windows.Forms.Timer With {.Interval = 50}
                                     AddHandler boxTimer.Tick, AddressOf answerMessageBoxes
                                     boxTimer.Start()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            ready.Wait()
        End If
        Dim failure As Exception = Nothing
        marshal.Invoke(Sub()
                           Try
                               steps()
                           Catch ex As Exception
                               failure = ex
                           End Try
                       End Sub)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Runs steps on a machine whose culture writes dates month first.</summary>
    Friend Sub monthFirst(ByVal steps As Action)
        Dim culture As Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            steps()
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>The answers to give, in order, to the next message boxes.</summary>
    Friend Sub answer(ByVal ParamArray results As MsgBoxResult())
        For Each result As MsgBoxResult In results
            answers.Enqueue(result)
        Next
    End Sub

    Private Sub answerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" Then
                messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                ' A box that the test did not expect is cancelled.
                box.DialogResult = If(answers.Count > 0, CType(answers.Dequeue(), DialogResult), DialogResult.Cancel)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes every window, then makes and shows mainForm as My.Application does: its Load reads
    ''' the data files.
    ''' </summary>
    Friend Function restartProgram() As Global.Ephemeride.mainForm
        For Each openForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            openForm.Close()
        Next
        Dim app As WindowsFormsApplicationBase = Global.Ephemeride.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As Form = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        main.Show()
        Return main
    End Function

    ''' <summary>Starts the program as a new user does: no reminders nor events, the shipped saints.</summary>
    Friend Function startProgram() As Global.Ephemeride.mainForm
        If shippedSaints Is Nothing Then shippedSaints = IO.File.ReadAllBytes(dataFile("saints.txt"))
        IO.File.WriteAllBytes(dataFile("saints.txt"), shippedSaints)
        IO.File.Delete(dataFile("reminders.txt"))
        IO.File.Delete(dataFile("events.txt"))
        answers.Clear()
        messages.Clear()
        Return restartProgram()
    End Function

    ''' <summary>Runs a form's handler of an event that a test cannot raise from outside.</summary>
    Friend Sub raise(ByVal owner As Form, ByVal handler As String, ByVal e As EventArgs)
        owner.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(owner, New Object() {owner, e})
    End Sub

    ''' <summary>Clicks a grid's row as the user does: it becomes the current row, then the form's handler runs.</summary>
    Friend Sub clickRow(ByVal owner As Form, ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(1)
        raise(owner, grid.Name & "_CellMouseClick", New DataGridViewCellMouseEventArgs(1, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
    End Sub

    ''' <summary>The texts of a grid's rows, the blank new row left out.</summary>
    Friend Function rowTexts(ByVal grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow).Select(Function(row) CStr(row.Cells(1).Value)).ToList()
    End Function

    ''' <summary>Writes the data file of a returning user: one line a record, fields separated by tabs.</summary>
    Friend Sub writeData(ByVal name As String, ByVal ParamArray records As String())
        IO.File.WriteAllLines(dataFile(name), records.Select(Function(record) record.Replace("|", vbTab)))
    End Sub
End Module
