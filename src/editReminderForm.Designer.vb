<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editReminderForm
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
        Me.Label41 = New System.Windows.Forms.Label()
        Me.editReminderRecallUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.editReminderSaveButton = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.editReminderAdvanceDisplayCount = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.editReminderRepeatCombo = New System.Windows.Forms.ComboBox()
        Me.editReminderVariableMonthCombo = New System.Windows.Forms.ComboBox()
        Me.editReminderVariableWeekDayCombo = New System.Windows.Forms.ComboBox()
        Me.editReminderVariableRankCombo = New System.Windows.Forms.ComboBox()
        Me.editReminderVariableDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.editReminderDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.editReminderText = New System.Windows.Forms.TextBox()
        Me.editReminderCancelButton = New System.Windows.Forms.Button()
        Me.endOfMonthBox = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.endOfMonthUpDown = New System.Windows.Forms.NumericUpDown()
        Me.endOfMonthCheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.editReminderRecallUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editReminderAdvanceDisplayCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.endOfMonthBox.SuspendLayout()
        CType(Me.endOfMonthUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(199, 292)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(99, 13)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "jour(s) après la date"
        '
        'editReminderRecallUpDown
        '
        Me.editReminderRecallUpDown.Location = New System.Drawing.Point(158, 292)
        Me.editReminderRecallUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.editReminderRecallUpDown.Name = "editReminderRecallUpDown"
        Me.editReminderRecallUpDown.Size = New System.Drawing.Size(39, 20)
        Me.editReminderRecallUpDown.TabIndex = 29
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(38, 292)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(118, 13)
        Me.Label42.TabIndex = 28
        Me.Label42.Text = "Prolonger l'affichage de"
        '
        'editReminderSaveButton
        '
        Me.editReminderSaveButton.Location = New System.Drawing.Point(355, 274)
        Me.editReminderSaveButton.Name = "editReminderSaveButton"
        Me.editReminderSaveButton.Size = New System.Drawing.Size(80, 31)
        Me.editReminderSaveButton.TabIndex = 27
        Me.editReminderSaveButton.Text = "Enregistrer"
        Me.editReminderSaveButton.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(199, 258)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "jour(s) à l'avance"
        '
        'editReminderAdvanceDisplayCount
        '
        Me.editReminderAdvanceDisplayCount.Location = New System.Drawing.Point(158, 257)
        Me.editReminderAdvanceDisplayCount.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.editReminderAdvanceDisplayCount.Name = "editReminderAdvanceDisplayCount"
        Me.editReminderAdvanceDisplayCount.Size = New System.Drawing.Size(39, 20)
        Me.editReminderAdvanceDisplayCount.TabIndex = 25
        Me.editReminderAdvanceDisplayCount.Value = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(94, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Me prévenir"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(58, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Texte à afficher"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.editReminderRepeatCombo)
        Me.GroupBox1.Controls.Add(Me.editReminderVariableMonthCombo)
        Me.GroupBox1.Controls.Add(Me.editReminderVariableWeekDayCombo)
        Me.GroupBox1.Controls.Add(Me.editReminderVariableRankCombo)
        Me.GroupBox1.Controls.Add(Me.editReminderVariableDateCheckBox)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.editReminderDatePicker)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 85)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(529, 166)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options d'affichage"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(353, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "de"
        '
        'editReminderRepeatCombo
        '
        Me.editReminderRepeatCombo.DisplayMember = "1"
        Me.editReminderRepeatCombo.FormattingEnabled = True
        Me.editReminderRepeatCombo.Items.AddRange(New Object() {"Une seule fois", "Chaque année", "Chaque mois", "Chaque semaine"})
        Me.editReminderRepeatCombo.Location = New System.Drawing.Point(21, 83)
        Me.editReminderRepeatCombo.Name = "editReminderRepeatCombo"
        Me.editReminderRepeatCombo.Size = New System.Drawing.Size(221, 21)
        Me.editReminderRepeatCombo.TabIndex = 1
        '
        'editReminderVariableMonthCombo
        '
        Me.editReminderVariableMonthCombo.Enabled = False
        Me.editReminderVariableMonthCombo.FormattingEnabled = True
        Me.editReminderVariableMonthCombo.Items.AddRange(New Object() {"Chaque mois", "Janvier", "Février", "Mars", "Avril", "Mai", "Juin", "Juillet", "Août", "Septembre", "Octobre", "Novembre", "Décembre"})
        Me.editReminderVariableMonthCombo.Location = New System.Drawing.Point(375, 87)
        Me.editReminderVariableMonthCombo.Name = "editReminderVariableMonthCombo"
        Me.editReminderVariableMonthCombo.Size = New System.Drawing.Size(119, 21)
        Me.editReminderVariableMonthCombo.TabIndex = 8
        '
        'editReminderVariableWeekDayCombo
        '
        Me.editReminderVariableWeekDayCombo.Enabled = False
        Me.editReminderVariableWeekDayCombo.FormattingEnabled = True
        Me.editReminderVariableWeekDayCombo.Items.AddRange(New Object() {"Dimanche", "Lundi", "Mardi", "Mercredi", "Jeudi", "Vendredi", "Samedi", "Jour ouvré"})
        Me.editReminderVariableWeekDayCombo.Location = New System.Drawing.Point(375, 67)
        Me.editReminderVariableWeekDayCombo.Name = "editReminderVariableWeekDayCombo"
        Me.editReminderVariableWeekDayCombo.Size = New System.Drawing.Size(119, 21)
        Me.editReminderVariableWeekDayCombo.TabIndex = 7
        '
        'editReminderVariableRankCombo
        '
        Me.editReminderVariableRankCombo.Enabled = False
        Me.editReminderVariableRankCombo.FormattingEnabled = True
        Me.editReminderVariableRankCombo.Items.AddRange(New Object() {"Le premier", "Le deuxième", "Le troisième", "Le quatrième", "Le dernier"})
        Me.editReminderVariableRankCombo.Location = New System.Drawing.Point(375, 42)
        Me.editReminderVariableRankCombo.Name = "editReminderVariableRankCombo"
        Me.editReminderVariableRankCombo.Size = New System.Drawing.Size(119, 21)
        Me.editReminderVariableRankCombo.TabIndex = 6
        '
        'editReminderVariableDateCheckBox
        '
        Me.editReminderVariableDateCheckBox.AutoSize = True
        Me.editReminderVariableDateCheckBox.Location = New System.Drawing.Point(339, 14)
        Me.editReminderVariableDateCheckBox.Name = "editReminderVariableDateCheckBox"
        Me.editReminderVariableDateCheckBox.Size = New System.Drawing.Size(156, 17)
        Me.editReminderVariableDateCheckBox.TabIndex = 5
        Me.editReminderVariableDateCheckBox.Text = "Afficher à une date variable"
        Me.editReminderVariableDateCheckBox.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(268, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "OU"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Procaine date d'affichage"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(139, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Re-afficher ce pense-bête..."
        '
        'editReminderDatePicker
        '
        Me.editReminderDatePicker.Location = New System.Drawing.Point(21, 38)
        Me.editReminderDatePicker.Name = "editReminderDatePicker"
        Me.editReminderDatePicker.Size = New System.Drawing.Size(222, 20)
        Me.editReminderDatePicker.TabIndex = 0
        '
        'editReminderText
        '
        Me.editReminderText.Location = New System.Drawing.Point(144, 28)
        Me.editReminderText.Multiline = True
        Me.editReminderText.Name = "editReminderText"
        Me.editReminderText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.editReminderText.Size = New System.Drawing.Size(279, 51)
        Me.editReminderText.TabIndex = 21
        '
        'editReminderCancelButton
        '
        Me.editReminderCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.editReminderCancelButton.Location = New System.Drawing.Point(465, 274)
        Me.editReminderCancelButton.Name = "editReminderCancelButton"
        Me.editReminderCancelButton.Size = New System.Drawing.Size(80, 31)
        Me.editReminderCancelButton.TabIndex = 31
        Me.editReminderCancelButton.Text = "Annuler"
        Me.editReminderCancelButton.UseVisualStyleBackColor = True
        '
        'endOfMonthBox
        '
        Me.endOfMonthBox.Controls.Add(Me.Label43)
        Me.endOfMonthBox.Controls.Add(Me.endOfMonthUpDown)
        Me.endOfMonthBox.Controls.Add(Me.endOfMonthCheckBox)
        Me.endOfMonthBox.Location = New System.Drawing.Point(19, 191)
        Me.endOfMonthBox.Name = "endOfMonthBox"
        Me.endOfMonthBox.Size = New System.Drawing.Size(327, 57)
        Me.endOfMonthBox.TabIndex = 15
        Me.endOfMonthBox.TabStop = False
        Me.endOfMonthBox.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(72, 34)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(244, 13)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "Jours avant la fin du mois (0 = dernier jour du mois)"
        '
        'endOfMonthUpDown
        '
        Me.endOfMonthUpDown.Location = New System.Drawing.Point(23, 31)
        Me.endOfMonthUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.endOfMonthUpDown.Name = "endOfMonthUpDown"
        Me.endOfMonthUpDown.Size = New System.Drawing.Size(39, 20)
        Me.endOfMonthUpDown.TabIndex = 15
        '
        'endOfMonthCheckBox
        '
        Me.endOfMonthCheckBox.AutoSize = True
        Me.endOfMonthCheckBox.Location = New System.Drawing.Point(24, 14)
        Me.endOfMonthCheckBox.Name = "endOfMonthCheckBox"
        Me.endOfMonthCheckBox.Size = New System.Drawing.Size(159, 17)
        Me.endOfMonthCheckBox.TabIndex = 14
        Me.endOfMonthCheckBox.Text = "Date calée sur la fin du mois"
        Me.endOfMonthCheckBox.UseVisualStyleBackColor = True
        '
        'editReminderForm
        '
        Me.AcceptButton = Me.editReminderSaveButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.editReminderCancelButton
        Me.ClientSize = New System.Drawing.Size(573, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.endOfMonthBox)
        Me.Controls.Add(Me.editReminderCancelButton)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.editReminderRecallUpDown)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.editReminderSaveButton)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.editReminderAdvanceDisplayCount)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.editReminderText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "editReminderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editer un pense-bête"
        CType(Me.editReminderRecallUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editReminderAdvanceDisplayCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.endOfMonthBox.ResumeLayout(False)
        Me.endOfMonthBox.PerformLayout()
        CType(Me.endOfMonthUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents editReminderRecallUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents editReminderSaveButton As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents editReminderAdvanceDisplayCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents editReminderVariableMonthCombo As System.Windows.Forms.ComboBox
    Friend WithEvents editReminderVariableWeekDayCombo As System.Windows.Forms.ComboBox
    Friend WithEvents editReminderVariableRankCombo As System.Windows.Forms.ComboBox
    Friend WithEvents editReminderVariableDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents editReminderRepeatCombo As System.Windows.Forms.ComboBox
    Friend WithEvents editReminderDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents editReminderText As System.Windows.Forms.TextBox
    Friend WithEvents editReminderCancelButton As System.Windows.Forms.Button
    Friend WithEvents endOfMonthBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents endOfMonthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents endOfMonthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
