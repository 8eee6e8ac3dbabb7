<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editEventForm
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
        Me.eventSaveButton = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.eventYearUpDown = New System.Windows.Forms.NumericUpDown()
        Me.eventMonthUpDown = New System.Windows.Forms.NumericUpDown()
        Me.eventDayUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.eventMonthComboBox = New System.Windows.Forms.ComboBox()
        Me.eventWeekdayComboBox = New System.Windows.Forms.ComboBox()
        Me.eventRankComboBox = New System.Windows.Forms.ComboBox()
        Me.eventVariableDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.eventTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.eventTextBox = New System.Windows.Forms.TextBox()
        Me.abortButton = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        CType(Me.eventYearUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eventMonthUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eventDayUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'eventSaveButton
        '
        Me.eventSaveButton.Location = New System.Drawing.Point(171, 267)
        Me.eventSaveButton.Name = "eventSaveButton"
        Me.eventSaveButton.Size = New System.Drawing.Size(104, 30)
        Me.eventSaveButton.TabIndex = 24
        Me.eventSaveButton.Text = "Enregistrer"
        Me.eventSaveButton.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.eventYearUpDown)
        Me.GroupBox4.Controls.Add(Me.eventMonthUpDown)
        Me.GroupBox4.Controls.Add(Me.eventDayUpDown)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.eventMonthComboBox)
        Me.GroupBox4.Controls.Add(Me.eventWeekdayComboBox)
        Me.GroupBox4.Controls.Add(Me.eventRankComboBox)
        Me.GroupBox4.Controls.Add(Me.eventVariableDateCheckBox)
        Me.GroupBox4.Location = New System.Drawing.Point(31, 118)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(504, 135)
        Me.GroupBox4.TabIndex = 23
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Date de l'évènement"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(281, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "de"
        '
        'eventYearUpDown
        '
        Me.eventYearUpDown.Location = New System.Drawing.Point(151, 66)
        Me.eventYearUpDown.Maximum = New Decimal(New Integer() {2200, 0, 0, 0})
        Me.eventYearUpDown.Name = "eventYearUpDown"
        Me.eventYearUpDown.Size = New System.Drawing.Size(63, 20)
        Me.eventYearUpDown.TabIndex = 28
        '
        'eventMonthUpDown
        '
        Me.eventMonthUpDown.Location = New System.Drawing.Point(88, 66)
        Me.eventMonthUpDown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.eventMonthUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.eventMonthUpDown.Name = "eventMonthUpDown"
        Me.eventMonthUpDown.Size = New System.Drawing.Size(41, 20)
        Me.eventMonthUpDown.TabIndex = 27
        Me.eventMonthUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'eventDayUpDown
        '
        Me.eventDayUpDown.Location = New System.Drawing.Point(26, 66)
        Me.eventDayUpDown.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.eventDayUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.eventDayUpDown.Name = "eventDayUpDown"
        Me.eventDayUpDown.Size = New System.Drawing.Size(41, 20)
        Me.eventDayUpDown.TabIndex = 26
        Me.eventDayUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(166, 50)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 13)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "Année"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(89, 49)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 13)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "Mois"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(31, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(27, 13)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "Jour"
        '
        'eventMonthComboBox
        '
        Me.eventMonthComboBox.Enabled = False
        Me.eventMonthComboBox.FormattingEnabled = True
        Me.eventMonthComboBox.Items.AddRange(New Object() {"Janvier", "Février", "Mars", "Avril", "Mai", "Juin", "Juillet", "Août", "Septembre", "Octobre", "Novembre", "Décembre"})
        Me.eventMonthComboBox.Location = New System.Drawing.Point(306, 104)
        Me.eventMonthComboBox.Name = "eventMonthComboBox"
        Me.eventMonthComboBox.Size = New System.Drawing.Size(163, 21)
        Me.eventMonthComboBox.TabIndex = 3
        '
        'eventWeekdayComboBox
        '
        Me.eventWeekdayComboBox.Enabled = False
        Me.eventWeekdayComboBox.FormattingEnabled = True
        Me.eventWeekdayComboBox.Items.AddRange(New Object() {"Dimanche", "Lundi", "Mardi", "Mercredi", "Jeudi", "Vendredi", "Samedi"})
        Me.eventWeekdayComboBox.Location = New System.Drawing.Point(304, 74)
        Me.eventWeekdayComboBox.Name = "eventWeekdayComboBox"
        Me.eventWeekdayComboBox.Size = New System.Drawing.Size(164, 21)
        Me.eventWeekdayComboBox.TabIndex = 2
        '
        'eventRankComboBox
        '
        Me.eventRankComboBox.Enabled = False
        Me.eventRankComboBox.FormattingEnabled = True
        Me.eventRankComboBox.Items.AddRange(New Object() {"Le premier", "Le deuxième", "Le troisième", "Le quatrième", "Le dernier"})
        Me.eventRankComboBox.Location = New System.Drawing.Point(304, 47)
        Me.eventRankComboBox.Name = "eventRankComboBox"
        Me.eventRankComboBox.Size = New System.Drawing.Size(165, 21)
        Me.eventRankComboBox.TabIndex = 1
        '
        'eventVariableDateCheckBox
        '
        Me.eventVariableDateCheckBox.AutoSize = True
        Me.eventVariableDateCheckBox.Location = New System.Drawing.Point(306, 17)
        Me.eventVariableDateCheckBox.Name = "eventVariableDateCheckBox"
        Me.eventVariableDateCheckBox.Size = New System.Drawing.Size(89, 17)
        Me.eventVariableDateCheckBox.TabIndex = 0
        Me.eventVariableDateCheckBox.Text = "Date variable"
        Me.eventVariableDateCheckBox.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(31, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 13)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Type d'évènement"
        '
        'eventTypeComboBox
        '
        Me.eventTypeComboBox.DisplayMember = "1"
        Me.eventTypeComboBox.FormattingEnabled = True
        Me.eventTypeComboBox.Items.AddRange(New Object() {"Naissance de...", "Disparition de...", "Autre évènement"})
        Me.eventTypeComboBox.Location = New System.Drawing.Point(31, 39)
        Me.eventTypeComboBox.Name = "eventTypeComboBox"
        Me.eventTypeComboBox.Size = New System.Drawing.Size(194, 21)
        Me.eventTypeComboBox.TabIndex = 15
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(279, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 13)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "Evènement"
        '
        'eventTextBox
        '
        Me.eventTextBox.Location = New System.Drawing.Point(275, 41)
        Me.eventTextBox.Multiline = True
        Me.eventTextBox.Name = "eventTextBox"
        Me.eventTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.eventTextBox.Size = New System.Drawing.Size(279, 71)
        Me.eventTextBox.TabIndex = 13
        '
        'abortButton
        '
        Me.abortButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.abortButton.Location = New System.Drawing.Point(300, 267)
        Me.abortButton.Name = "abortButton"
        Me.abortButton.Size = New System.Drawing.Size(104, 30)
        Me.abortButton.TabIndex = 25
        Me.abortButton.Text = "Annuler"
        Me.abortButton.UseVisualStyleBackColor = True
        '
        'editEventForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.abortButton
        Me.ClientSize = New System.Drawing.Size(573, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.abortButton)
        Me.Controls.Add(Me.eventSaveButton)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.eventTypeComboBox)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.eventTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "editEventForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editer un évènement historique"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.eventYearUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eventMonthUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eventDayUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents eventSaveButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents eventMonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents eventWeekdayComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents eventRankComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents eventVariableDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents eventTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents eventTextBox As System.Windows.Forms.TextBox
    Friend WithEvents abortButton As System.Windows.Forms.Button
    Friend WithEvents eventYearUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents eventMonthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents eventDayUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
