Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsOnToday()
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 Assert.True(main.Visible)
                 Assert.Equal("Aujourd8", main.Text)
                 Assert.Equal(CStr(Now.Day), main.dateLabel.Text)
                 Assert.Equal(Now.Date, main.mainDatePicker.Value.Date)
             End Sub)
    End Sub

End Class
