Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Title, version, copyright and description come from the assembly attributes that the
        ' project file sets.
        Me.Text = "A propos d'" & My.Application.Info.Title
        titleLabel.Text = My.Application.Info.Title
        versionLabel.Text = "Version " & My.Application.Info.Version.ToString
        copyrightLabel.Text = My.Application.Info.Copyright
        descriptionTextBox.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
