<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class searchReminderForm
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
        Me.remindersListAllButton = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.searchDeleteButton = New System.Windows.Forms.Button()
        Me.searchModifButton = New System.Windows.Forms.Button()
        Me.foundRemindersDataGrid = New System.Windows.Forms.DataGridView()
        Me.foundRemindersTargetDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.foundReminderstext = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.foundReminderIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.searchButton = New System.Windows.Forms.Button()
        Me.searchReminderTextBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.abortButton = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dateUpDown = New System.Windows.Forms.NumericUpDown()
        Me.searchDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.SearchDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.sunButton = New System.Windows.Forms.Button()
        CType(Me.foundRemindersDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dateUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'remindersListAllButton
        '
        Me.remindersListAllButton.Location = New System.Drawing.Point(438, 25)
        Me.remindersListAllButton.Name = "remindersListAllButton"
        Me.remindersListAllButton.Size = New System.Drawing.Size(110, 28)
        Me.remindersListAllButton.TabIndex = 24
        Me.remindersListAllButton.Text = "Lister tout"
        Me.remindersListAllButton.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(391, 40)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 13)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "OU"
        '
        'searchDeleteButton
        '
        Me.searchDeleteButton.Enabled = False
        Me.searchDeleteButton.Location = New System.Drawing.Point(410, 325)
        Me.searchDeleteButton.Name = "searchDeleteButton"
        Me.searchDeleteButton.Size = New System.Drawing.Size(162, 26)
        Me.searchDeleteButton.TabIndex = 22
        Me.searchDeleteButton.Text = "Supprimer la ligne sélectionnée"
        Me.searchDeleteButton.UseVisualStyleBackColor = True
        '
        'searchModifButton
        '
        Me.searchModifButton.Enabled = False
        Me.searchModifButton.Location = New System.Drawing.Point(216, 325)
        Me.searchModifButton.Name = "searchModifButton"
        Me.searchModifButton.Size = New System.Drawing.Size(162, 26)
        Me.searchModifButton.TabIndex = 21
        Me.searchModifButton.Text = "Modifier la ligne sélectionnée"
        Me.searchModifButton.UseVisualStyleBackColor = True
        '
        'foundRemindersDataGrid
        '
        Me.foundRemindersDataGrid.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.foundRemindersDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.foundRemindersDataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.foundRemindersTargetDate, Me.foundReminderstext, Me.foundReminderIndex})
        Me.foundRemindersDataGrid.Location = New System.Drawing.Point(19, 181)
        Me.foundRemindersDataGrid.Name = "foundRemindersDataGrid"
        Me.foundRemindersDataGrid.ReadOnly = True
        Me.foundRemindersDataGrid.RowHeadersVisible = False
        Me.foundRemindersDataGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.foundRemindersDataGrid.Size = New System.Drawing.Size(553, 127)
        Me.foundRemindersDataGrid.TabIndex = 20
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
        Me.foundReminderstext.HeaderText = "Texte du pense-bête"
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
        Me.searchButton.Location = New System.Drawing.Point(138, 139)
        Me.searchButton.Name = "searchButton"
        Me.searchButton.Size = New System.Drawing.Size(110, 28)
        Me.searchButton.TabIndex = 19
        Me.searchButton.Text = "Rechercher"
        Me.searchButton.UseVisualStyleBackColor = True
        '
        'searchReminderTextBox
        '
        Me.searchReminderTextBox.Location = New System.Drawing.Point(20, 33)
        Me.searchReminderTextBox.Name = "searchReminderTextBox"
        Me.searchReminderTextBox.Size = New System.Drawing.Size(286, 20)
        Me.searchReminderTextBox.TabIndex = 14
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(16, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(267, 13)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "Rechercher un ou plusieurs mots contenu dans le texte"
        '
        'abortButton
        '
        Me.abortButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.abortButton.Location = New System.Drawing.Point(322, 139)
        Me.abortButton.Name = "abortButton"
        Me.abortButton.Size = New System.Drawing.Size(110, 28)
        Me.abortButton.TabIndex = 25
        Me.abortButton.Text = "Annuler"
        Me.abortButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dateUpDown)
        Me.GroupBox1.Controls.Add(Me.searchDatePicker)
        Me.GroupBox1.Controls.Add(Me.SearchDateCheckBox)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(286, 74)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'dateUpDown
        '
        Me.dateUpDown.Location = New System.Drawing.Point(8, 35)
        Me.dateUpDown.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dateUpDown.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.dateUpDown.Name = "dateUpDown"
        Me.dateUpDown.Size = New System.Drawing.Size(18, 20)
        Me.dateUpDown.TabIndex = 20
        '
        'searchDatePicker
        '
        Me.searchDatePicker.Location = New System.Drawing.Point(27, 35)
        Me.searchDatePicker.Name = "searchDatePicker"
        Me.searchDatePicker.Size = New System.Drawing.Size(201, 20)
        Me.searchDatePicker.TabIndex = 19
        '
        'SearchDateCheckBox
        '
        Me.SearchDateCheckBox.AutoSize = True
        Me.SearchDateCheckBox.Location = New System.Drawing.Point(8, 12)
        Me.SearchDateCheckBox.Name = "SearchDateCheckBox"
        Me.SearchDateCheckBox.Size = New System.Drawing.Size(184, 17)
        Me.SearchDateCheckBox.TabIndex = 18
        Me.SearchDateCheckBox.Text = "Ou rechercher la date d'affichage"
        Me.SearchDateCheckBox.UseVisualStyleBackColor = True
        '
        'sunButton
        '
        Me.sunButton.Enabled = False
        Me.sunButton.Location = New System.Drawing.Point(20, 325)
        Me.sunButton.Name = "sunButton"
        Me.sunButton.Size = New System.Drawing.Size(162, 26)
        Me.sunButton.TabIndex = 27
        Me.sunButton.Text = "Ne plus afficher jusqu'à..."
        Me.sunButton.UseVisualStyleBackColor = True
        '
        'searchReminderForm
        '
        Me.AcceptButton = Me.searchButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.abortButton
        Me.ClientSize = New System.Drawing.Size(592, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me.sunButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.abortButton)
        Me.Controls.Add(Me.remindersListAllButton)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.searchDeleteButton)
        Me.Controls.Add(Me.searchModifButton)
        Me.Controls.Add(Me.foundRemindersDataGrid)
        Me.Controls.Add(Me.searchButton)
        Me.Controls.Add(Me.searchReminderTextBox)
        Me.Controls.Add(Me.Label44)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "searchReminderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher un pense-bête"
        CType(Me.foundRemindersDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dateUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents remindersListAllButton As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents searchDeleteButton As System.Windows.Forms.Button
    Friend WithEvents searchModifButton As System.Windows.Forms.Button
    Friend WithEvents foundRemindersDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents searchButton As System.Windows.Forms.Button
    Friend WithEvents searchReminderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents abortButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SearchDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents foundRemindersTargetDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents foundReminderstext As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents foundReminderIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents searchDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents sunButton As System.Windows.Forms.Button
End Class
