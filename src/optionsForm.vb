Public Class optionsForm
    ''' <summary>
    ''' The path is wrapped in double quotes so a path containing spaces runs as one command from
    ''' the Run entry, and Load compares against this same quoted form.
    ''' </summary>
    Private cote As String = """"
    Private appPath As String = cote & Application.ExecutablePath & cote
    Private autorun As Microsoft.Win32.RegistryKey
    Private aujourd8 As Microsoft.Win32.RegistryKey


    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Creates the key with Autorun set to 1 when it is absent, so the writable open below does
        ' not return Nothing; the key opened to check is closed.
        aujourd8 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Aujourd8")
        If aujourd8 Is Nothing Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Aujourd8", "Autorun", 1) Else aujourd8.Close()

        aujourd8 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Aujourd8", True)

        autorun = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

        If autorunCheckBox.Checked Then
            aujourd8.SetValue("Autorun", 1)
            autorun.SetValue("Ephemeride", appPath)
        Else
            aujourd8.SetValue("Autorun", 0)
            ' False means no exception when the value is missing. The name is spelled as it is
            ' written above: Mono's registry does not ignore the case of value names.
            autorun.DeleteValue("Ephemeride", False)
        End If

        aujourd8.Close()
        autorun.Close()
        Me.Close()
    End Sub

    Private Sub abortButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abortButton.Click
        If aujourd8 IsNot Nothing Then
            aujourd8.Close()
        End If

        If autorun IsNot Nothing Then
            autorun.Close()
        End If
        Me.Close()
    End Sub

    Private Sub optionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        autorun = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")

        ' The box is ticked only when the Run entry equals the quoted path exactly; a missing
        ' entry or one pointing elsewhere leaves it unticked.
        If autorun.GetValue("Ephemeride") = appPath Then
            autorunCheckBox.Checked = True
        Else
            autorunCheckBox.Checked = False
        End If
        autorun.Close()
    End Sub
End Class
