<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class searchBirthdayForm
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
        Me.abortButton = New System.Windows.Forms.Button()
        Me.ListAllButton = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.searchDeleteButton = New System.Windows.Forms.Button()
        Me.searchModifButton = New System.Windows.Forms.Button()
        Me.foundRecordsDataGrid = New System.Windows.Forms.DataGridView()
        Me.foundRemindersTargetDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.foundReminderstext = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.foundReminderIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.searchButton = New System.Windows.Forms.Button()
        Me.searchTextBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.dateGroupBox = New System.Windows.Forms.GroupBox()
        Me.DatePicker = New System.Windows.Forms.DateTimePicker()
        Me.searchDateCheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.foundRecordsDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dateGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'abortButton
        '
        Me.abortButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.abortButton.Location = New System.Drawing.Point(321, 139)
        Me.abortButton.Name = "abortButton"
        Me.abortButton.Size = New System.Drawing.Size(110, 28)
        Me.abortButton.TabIndex = 38
        Me.abortButton.Text = "Annuler"
        Me.abortButton.UseVisualStyleBackColor = True
        '
        'ListAllButton
        '
        Me.ListAllButton.Location = New System.Drawing.Point(402, 51)
        Me.ListAllButton.Name = "ListAllButton"
        Me.ListAllButton.Size = New System.Drawing.Size(110, 28)
        Me.ListAllButton.TabIndex = 37
        Me.ListAllButton.Text = "Lister tout"
        Me.ListAllButton.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(356, 59)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 13)
        Me.Label46.TabIndex = 36
        Me.Label46.Text = "OU"
        '
        'searchDeleteButton
        '
        Me.searchDeleteButton.Enabled = False
        Me.searchDeleteButton.Location = New System.Drawing.Point(348, 320)
        Me.searchDeleteButton.Name = "searchDeleteButton"
        Me.searchDeleteButton.Size = New System.Drawing.Size(162, 26)
        Me.searchDeleteButton.TabIndex = 35
        Me.searchDeleteButton.Text = "Supprimer la ligne sélectionnée"
        Me.searchDeleteButton.UseVisualStyleBackColor = True
        '
        'searchModifButton
        '
        Me.searchModifButton.Enabled = False
        Me.searchModifButton.Location = New System.Drawing.Point(85, 320)
        Me.searchModifButton.Name = "searchModifButton"
        Me.searchModifButton.Size = New System.Drawing.Size(162, 26)
        Me.searchModifButton.TabIndex = 34
        Me.searchModifButton.Text = "Modifier la ligne sélectionnée"
        Me.searchModifButton.UseVisualStyleBackColor = True
        '
        'foundRecordsDataGrid
        '
        Me.foundRecordsDataGrid.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.foundRecordsDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.foundRecordsDataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.foundRemindersTargetDate, Me.foundReminderstext, Me.foundReminderIndex})
        Me.foundRecordsDataGrid.Location = New System.Drawing.Point(18, 179)
        Me.foundRecordsDataGrid.Name = "foundRecordsDataGrid"
        Me.foundRecordsDataGrid.ReadOnly = True
        Me.foundRecordsDataGrid.RowHeadersVisible = False
        Me.foundRecordsDataGrid.Size = New System.Drawing.Size(553, 127)
        Me.foundRecordsDataGrid.TabIndex = 33
        '
        'foundRemindersTargetDate
        '
        Me.foundRemindersTargetDate.HeaderText = "Prochain affichage le..."
        Me.foundRemindersTargetDate.Name = "foundRemindersTargetDate"
        Me.foundRemindersTargetDate.ReadOnly = True
        Me.foundRemindersTargetDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.foundRemindersTargetDate.Width = 130
        '
        'foundReminderstext
        '
        Me.foundReminderstext.HeaderText = "Personne ou évènement"
        Me.foundReminderstext.Name = "foundReminderstext"
        Me.foundReminderstext.ReadOnly = True
        Me.foundReminderstext.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.foundReminderstext.Width = 420
        '
        'foundReminderIndex
        '
        Me.foundReminderIndex.HeaderText = "index"
        Me.foundReminderIndex.Name = "foundReminderIndex"
        Me.foundReminderIndex.ReadOnly = True
        Me.foundReminderIndex.Visible = False
        '
        'searchButton
        '
        Me.searchButton.Enabled = False
        Me.searchButton.Location = New System.Drawing.Point(137, 139)
        Me.searchButton.Name = "searchButton"
        Me.searchButton.Size = New System.Drawing.Size(110, 28)
        Me.searchButton.TabIndex = 32
        Me.searchButton.Text = "Rechercher"
        Me.searchButton.UseVisualStyleBackColor = True
        '
        'searchTextBox
        '
        Me.searchTextBox.Location = New System.Drawing.Point(19, 34)
        Me.searchTextBox.Name = "searchTextBox"
        Me.searchTextBox.Size = New System.Drawing.Size(286, 20)
        Me.searchTextBox.TabIndex = 27
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(15, 20)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(267, 13)
        Me.Label44.TabIndex = 26
        Me.Label44.Text = "Rechercher un ou plusieurs mots contenu dans le texte"
        '
        'dateGroupBox
        '
        Me.dateGroupBox.Controls.Add(Me.DatePicker)
        Me.dateGroupBox.Controls.Add(Me.searchDateCheckBox)
        Me.dateGroupBox.Location = New System.Drawing.Point(19, 62)
        Me.dateGroupBox.Name = "dateGroupBox"
        Me.dateGroupBox.Size = New System.Drawing.Size(263, 71)
        Me.dateGroupBox.TabIndex = 39
        Me.dateGroupBox.TabStop = False
        '
        'DatePicker
        '
        Me.DatePicker.Location = New System.Drawing.Point(10, 39)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.Size = New System.Drawing.Size(190, 20)
        Me.DatePicker.TabIndex = 35
        '
        'searchDateCheckBox
        '
        Me.searchDateCheckBox.AutoSize = True
        Me.searchDateCheckBox.Location = New System.Drawing.Point(10, 16)
        Me.searchDateCheckBox.Name = "searchDateCheckBox"
        Me.searchDateCheckBox.Size = New System.Drawing.Size(234, 17)
        Me.searchDateCheckBox.TabIndex = 34
        Me.searchDateCheckBox.Text = "Ou rechercher la prochaine date d'affichage"
        Me.searchDateCheckBox.UseVisualStyleBackColor = True
        '
        'searchBirthdayForm
        '
        Me.AcceptButton = Me.searchButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.abortButton
        Me.ClientSize = New System.Drawing.Size(592, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me.dateGroupBox)
        Me.Controls.Add(Me.abortButton)
        Me.Controls.Add(Me.ListAllButton)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.searchDeleteButton)
        Me.Controls.Add(Me.searchModifButton)
        Me.Controls.Add(Me.foundRecordsDataGrid)
        Me.Controls.Add(Me.searchButton)
        Me.Controls.Add(Me.searchTextBox)
        Me.Controls.Add(Me.Label44)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "searchBirthdayForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher un anniversaire"
        CType(Me.foundRecordsDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dateGroupBox.ResumeLayout(False)
        Me.dateGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents abortButton As System.Windows.Forms.Button
    Friend WithEvents ListAllButton As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents searchDeleteButton As System.Windows.Forms.Button
    Friend WithEvents searchModifButton As System.Windows.Forms.Button
    Friend WithEvents foundRecordsDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents searchButton As System.Windows.Forms.Button
    Friend WithEvents searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents dateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents searchDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents foundRemindersTargetDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents foundReminderstext As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents foundReminderIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatePicker As System.Windows.Forms.DateTimePicker

End Class
