Imports Microsoft.Win32

''' <summary>The saint of the day, the Options dialog and the About box.</summary>
Public Class SaintAndOptionsTests

    <Fact>
    Public Sub FindASaintByNameThenChangeTheSaintOfTheShownDay()
        ' The search starts from the saint of the shown day, 3 January, and the lowercase query
        ' "thérèse" still finds the capitalised name, so matching ignores case as far as these
        ' assertions show.
        OnUi(Sub()
                 Dim main As mainForm = startProgram()
                 main.mainDatePicker.Value = #1/3/2027#
                 main.searchSaintMenuItem.PerformClick()
                 Dim form As searchSaintForm = Forms.searchSaintForm
                 Assert.Equal("Ste Geneviève", form.displayTextBox.Text)
                 form.searchTextBox.Text = "thérèse"
                 form.searchButton.PerformClick()
                 ' The date is written as the day, two spaces, then the French month name, exactly
                 ' as compared here.
                 Assert.Equal("1  Octobre", form.dateTextBox.Text)
                 ' Search next moves past the first match to the next saint containing the query,
                 ' so the display changes while the search text stays the same.
                 form.searchNextButton.PerformClick()
                 Assert.Equal("Ste Thérèse d'Avila", form.displayTextBox.Text)

                 form.searchDateCheckBox.Checked = True
                 form.displayTextBox.Text = "Ste Geneviève de Paris"
                 ' The Yes answer is set up before the click because the confirmation is asked
                 ' while ModifButton's click runs.
                 answer(MsgBoxResult.Yes)
                 ' The new name goes to the day shown in the main window, not to the date of the
                 ' last match, as the label and the saved line both confirm.
                 form.ModifButton.PerformClick()
                 Assert.Equal("Ste Geneviève de Paris", main.saintDuJourLabel.Text)
                 ' Lines in saints.txt are tab separated as day, month, name, so 3 January becomes
                 ' "3", tab, "1", tab, then the name.
                 Assert.Contains("3" & vbTab & "1" & vbTab & "Ste Geneviève de Paris", IO.File.ReadAllLines(dataFile("saints.txt")))
                 ' Restarting shows that the edit was saved to the file and not only changed in
                 ' memory.
                 main = restartProgram()
                 main.mainDatePicker.Value = #1/3/2027#
                 Assert.Equal("Ste Geneviève de Paris", main.saintDuJourLabel.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub AutorunIsStoredUnderTheRunKeyAndShownOnReopening()
        Const runKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"
        ' The Run key as stubs/run makes it.
        IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"))
        ' The Finally block clears both registry entries even when an assertion fails, so later
        ' runs start without autorun.
        Try
            OnUi(Sub()
                     Dim main As mainForm = startProgram()
                     main.optionsMenuItem.PerformClick()
                     Forms.optionsForm.autorunCheckBox.Checked = True
                     Forms.optionsForm.OKButton.PerformClick()
                     ' The Run value is the executable path wrapped in double quotes, and a
                     ' separate Autorun value of 1 is kept under the program's own key.
                     Assert.Equal("""" & Application.ExecutablePath & """", Registry.CurrentUser.OpenSubKey(runKey).GetValue("Ephemeride"))
                     Assert.Equal(1, Registry.CurrentUser.OpenSubKey("Software\Aujourd8").GetValue("Autorun"))

                     ' Reopening the dialog checks that the checkbox is read back from the stored
                     ' state.
                     main.optionsMenuItem.PerformClick()
                     Assert.True(Forms.optionsForm.autorunCheckBox.Checked)
                     Forms.optionsForm.autorunCheckBox.Checked = False
                     Forms.optionsForm.OKButton.PerformClick()
                     Assert.Null(Registry.CurrentUser.OpenSubKey(runKey).GetValue("Ephemeride"))
                     Assert.Equal(0, Registry.CurrentUser.OpenSubKey("Software\Aujourd8").GetValue("Autorun"))
                     main.optionsMenuItem.PerformClick()
                     Assert.False(Forms.optionsForm.autorunCheckBox.Checked)
                 End Sub)
        Finally
            ' Passing False makes both deletions do nothing when the value or key is absent
            ' instead of throwing.
            Registry.CurrentUser.OpenSubKey(runKey, True).DeleteValue("Ephemeride", False)
            Registry.CurrentUser.DeleteSubKeyTree("Software\Aujourd8", False)
        End Try
    End Sub

    <Fact>
    Public Sub TheAboutBoxShowsTheAssemblysTitleAndVersion()
        OnUi(Sub()
                 startProgram().AboutToolStripMenuItem.PerformClick()
                 Dim about As AboutBox = Forms.AboutBox
                 Assert.True(about.Visible)
                 Assert.Equal("Ephéméride", about.titleLabel.Text)
                 Assert.Equal("Version 1.0.0.0", about.versionLabel.Text)
                 about.OKButton.PerformClick()
                 Assert.False(about.Visible)
             End Sub)
    End Sub

End Class
