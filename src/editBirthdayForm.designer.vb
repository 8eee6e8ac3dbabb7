<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editBirthdayForm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.saveButton = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NoticeUpDown = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.unknownBirthYearCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.otherEventRadioButton = New System.Windows.Forms.RadioButton()
        Me.birthdayRadioButton = New System.Windows.Forms.RadioButton()
        Me.YearUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.targetDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.birthdayText = New System.Windows.Forms.TextBox()
        Me.abortButton = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.RecallUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        CType(Me.NoticeUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.YearUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecallUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'saveButton
        '
        Me.saveButton.Enabled = False
        Me.saveButton.Location = New System.Drawing.Point(306, 274)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(100, 30)
        Me.saveButton.TabIndex = 17
        Me.saveButton.Text = "Enregistrer"
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(187, 248)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "jour(s) à l'avance"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(78, 248)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Me prévenir"
        '
        'NoticeUpDown
        '
        Me.NoticeUpDown.Location = New System.Drawing.Point(145, 246)
        Me.NoticeUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NoticeUpDown.Name = "NoticeUpDown"
        Me.NoticeUpDown.Size = New System.Drawing.Size(39, 20)
        Me.NoticeUpDown.TabIndex = 14
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.unknownBirthYearCheckBox)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.otherEventRadioButton)
        Me.GroupBox2.Controls.Add(Me.birthdayRadioButton)
        Me.GroupBox2.Controls.Add(Me.YearUpDown)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.Location = New System.Drawing.Point(107, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 137)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'unknownBirthYearCheckBox
        '
        Me.unknownBirthYearCheckBox.AutoSize = True
        Me.unknownBirthYearCheckBox.Location = New System.Drawing.Point(115, 43)
        Me.unknownBirthYearCheckBox.Name = "unknownBirthYearCheckBox"
        Me.unknownBirthYearCheckBox.Size = New System.Drawing.Size(170, 17)
        Me.unknownBirthYearCheckBox.TabIndex = 5
        Me.unknownBirthYearCheckBox.Text = "Année de naissance inconnue"
        Me.unknownBirthYearCheckBox.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(40, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "( mariage, embauche, déménagement...)"
        '
        'otherEventRadioButton
        '
        Me.otherEventRadioButton.AutoSize = True
        Me.otherEventRadioButton.Location = New System.Drawing.Point(26, 95)
        Me.otherEventRadioButton.Name = "otherEventRadioButton"
        Me.otherEventRadioButton.Size = New System.Drawing.Size(106, 17)
        Me.otherEventRadioButton.TabIndex = 3
        Me.otherEventRadioButton.Text = "Autre évènement"
        Me.otherEventRadioButton.UseVisualStyleBackColor = True
        '
        'birthdayRadioButton
        '
        Me.birthdayRadioButton.AutoSize = True
        Me.birthdayRadioButton.Checked = True
        Me.birthdayRadioButton.Location = New System.Drawing.Point(26, 72)
        Me.birthdayRadioButton.Name = "birthdayRadioButton"
        Me.birthdayRadioButton.Size = New System.Drawing.Size(159, 17)
        Me.birthdayRadioButton.TabIndex = 2
        Me.birthdayRadioButton.TabStop = True
        Me.birthdayRadioButton.Text = "Anniversaire d'une personne"
        Me.birthdayRadioButton.UseVisualStyleBackColor = True
        '
        'YearUpDown
        '
        Me.YearUpDown.Location = New System.Drawing.Point(26, 40)
        Me.YearUpDown.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.YearUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.YearUpDown.Name = "YearUpDown"
        Me.YearUpDown.Size = New System.Drawing.Size(75, 20)
        Me.YearUpDown.TabIndex = 1
        Me.YearUpDown.Value = New Decimal(New Integer() {2013, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(24, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(228, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Année de naissance ou origine de l'évènement"
        '
        'targetDatePicker
        '
        Me.targetDatePicker.Location = New System.Drawing.Point(154, 58)
        Me.targetDatePicker.Name = "targetDatePicker"
        Me.targetDatePicker.Size = New System.Drawing.Size(208, 20)
        Me.targetDatePicker.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Prochaine date d'affichage"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(123, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Personne ou évènement"
        '
        'birthdayText
        '
        Me.birthdayText.Location = New System.Drawing.Point(138, 24)
        Me.birthdayText.Name = "birthdayText"
        Me.birthdayText.Size = New System.Drawing.Size(425, 20)
        Me.birthdayText.TabIndex = 9
        '
        'abortButton
        '
        Me.abortButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.abortButton.Location = New System.Drawing.Point(438, 274)
        Me.abortButton.Name = "abortButton"
        Me.abortButton.Size = New System.Drawing.Size(100, 30)
        Me.abortButton.TabIndex = 18
        Me.abortButton.Text = "Annuler"
        Me.abortButton.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(186, 282)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(99, 13)
        Me.Label41.TabIndex = 33
        Me.Label41.Text = "jour(s) après la date"
        '
        'RecallUpDown
        '
        Me.RecallUpDown.Location = New System.Drawing.Point(145, 282)
        Me.RecallUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.RecallUpDown.Name = "RecallUpDown"
        Me.RecallUpDown.Size = New System.Drawing.Size(39, 20)
        Me.RecallUpDown.TabIndex = 32
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(25, 282)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(118, 13)
        Me.Label42.TabIndex = 31
        Me.Label42.Text = "Prolonger l'affichage de"
        '
        'editBirthdayForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.abortButton
        Me.ClientSize = New System.Drawing.Size(573, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.RecallUpDown)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.abortButton)
        Me.Controls.Add(Me.saveButton)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.NoticeUpDown)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.targetDatePicker)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.birthdayText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "editBirthdayForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editer un anniversaire"
        CType(Me.NoticeUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.YearUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecallUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents saveButton As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NoticeUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents otherEventRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents birthdayRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents YearUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents targetDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents birthdayText As System.Windows.Forms.TextBox
    Friend WithEvents abortButton As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents RecallUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents unknownBirthYearCheckBox As System.Windows.Forms.CheckBox
End Class
