<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class searchEventForm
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
        Me.components = New System.ComponentModel.Container()
        Me.abortButton = New System.Windows.Forms.Button()
        Me.ListAllButton = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.searchDeleteButton = New System.Windows.Forms.Button()
        Me.searchModifButton = New System.Windows.Forms.Button()
        Me.foundRecordsDataGrid = New System.Windows.Forms.DataGridView()
        Me.foundRecordsTargetDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.foundReminderstext = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.foundRecordIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.searchButton = New System.Windows.Forms.Button()
        Me.searchTextBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DayUpDown = New System.Windows.Forms.NumericUpDown()
        Me.SearchDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.MonthComboBox = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.foundRecordsDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DayUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'abortButton
        '
        Me.abortButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.abortButton.Location = New System.Drawing.Point(323, 144)
        Me.abortButton.Name = "abortButton"
        Me.abortButton.Size = New System.Drawing.Size(110, 28)
        Me.abortButton.TabIndex = 51
        Me.abortButton.Text = "Annuler"
        Me.abortButton.UseVisualStyleBackColor = True
        '
        'ListAllButton
        '
        Me.ListAllButton.Location = New System.Drawing.Point(439, 25)
        Me.ListAllButton.Name = "ListAllButton"
        Me.ListAllButton.Size = New System.Drawing.Size(110, 28)
        Me.ListAllButton.TabIndex = 50
        Me.ListAllButton.Text = "Lister tout"
        Me.ListAllButton.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(392, 40)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 13)
        Me.Label46.TabIndex = 49
        Me.Label46.Text = "OU"
        '
        'searchDeleteButton
        '
        Me.searchDeleteButton.Enabled = False
        Me.searchDeleteButton.Location = New System.Drawing.Point(350, 323)
        Me.searchDeleteButton.Name = "searchDeleteButton"
        Me.searchDeleteButton.Size = New System.Drawing.Size(162, 26)
        Me.searchDeleteButton.TabIndex = 48
        Me.searchDeleteButton.Text = "Supprimer la ligne sélectionnée"
        Me.searchDeleteButton.UseVisualStyleBackColor = True
        '
        'searchModifButton
        '
        Me.searchModifButton.Enabled = False
        Me.searchModifButton.Location = New System.Drawing.Point(87, 323)
        Me.searchModifButton.Name = "searchModifButton"
        Me.searchModifButton.Size = New System.Drawing.Size(162, 26)
        Me.searchModifButton.TabIndex = 47
        Me.searchModifButton.Text = "Modifier la ligne sélectionnée"
        Me.searchModifButton.UseVisualStyleBackColor = True
        '
        'foundRecordsDataGrid
        '
        Me.foundRecordsDataGrid.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.foundRecordsDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.foundRecordsDataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.foundRecordsTargetDate, Me.foundReminderstext, Me.foundRecordIndex})
        Me.foundRecordsDataGrid.Location = New System.Drawing.Point(20, 182)
        Me.foundRecordsDataGrid.Name = "foundRecordsDataGrid"
        Me.foundRecordsDataGrid.ReadOnly = True
        Me.foundRecordsDataGrid.RowHeadersVisible = False
        Me.foundRecordsDataGrid.Size = New System.Drawing.Size(553, 127)
        Me.foundRecordsDataGrid.TabIndex = 46
        '
        'foundRecordsTargetDate
        '
        Me.foundRecordsTargetDate.HeaderText = "Prochain affichage le"
        Me.foundRecordsTargetDate.Name = "foundRecordsTargetDate"
        Me.foundRecordsTargetDate.ReadOnly = True
        Me.foundRecordsTargetDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.foundRecordsTargetDate.Width = 130
        '
        'foundReminderstext
        '
        Me.foundReminderstext.HeaderText = "Personne ou évènement"
        Me.foundReminderstext.Name = "foundReminderstext"
        Me.foundReminderstext.ReadOnly = True
        Me.foundReminderstext.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.foundReminderstext.Width = 420
        '
        'foundRecordIndex
        '
        Me.foundRecordIndex.HeaderText = "index"
        Me.foundRecordIndex.Name = "foundRecordIndex"
        Me.foundRecordIndex.ReadOnly = True
        Me.foundRecordIndex.Visible = False
        '
        'searchButton
        '
        Me.searchButton.Enabled = False
        Me.searchButton.Location = New System.Drawing.Point(139, 144)
        Me.searchButton.Name = "searchButton"
        Me.searchButton.Size = New System.Drawing.Size(110, 28)
        Me.searchButton.TabIndex = 45
        Me.searchButton.Text = "Rechercher"
        Me.searchButton.UseVisualStyleBackColor = True
        '
        'searchTextBox
        '
        Me.searchTextBox.Location = New System.Drawing.Point(21, 33)
        Me.searchTextBox.Name = "searchTextBox"
        Me.searchTextBox.Size = New System.Drawing.Size(286, 20)
        Me.searchTextBox.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.searchTextBox, "Séparez les mots par des espaces. La recherche se fera sur chaque mot")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(17, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(267, 13)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "Rechercher un ou plusieurs mots contenu dans le texte"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DayUpDown)
        Me.GroupBox1.Controls.Add(Me.SearchDateCheckBox)
        Me.GroupBox1.Controls.Add(Me.MonthComboBox)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 73)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        '
        'DayUpDown
        '
        Me.DayUpDown.Enabled = False
        Me.DayUpDown.Location = New System.Drawing.Point(19, 42)
        Me.DayUpDown.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DayUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DayUpDown.Name = "DayUpDown"
        Me.DayUpDown.Size = New System.Drawing.Size(41, 20)
        Me.DayUpDown.TabIndex = 47
        Me.DayUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SearchDateCheckBox
        '
        Me.SearchDateCheckBox.AutoSize = True
        Me.SearchDateCheckBox.Location = New System.Drawing.Point(19, 14)
        Me.SearchDateCheckBox.Name = "SearchDateCheckBox"
        Me.SearchDateCheckBox.Size = New System.Drawing.Size(184, 17)
        Me.SearchDateCheckBox.TabIndex = 46
        Me.SearchDateCheckBox.Text = "Ou rechercher la date d'affichage"
        Me.SearchDateCheckBox.UseVisualStyleBackColor = True
        '
        'MonthComboBox
        '
        Me.MonthComboBox.Enabled = False
        Me.MonthComboBox.FormattingEnabled = True
        Me.MonthComboBox.Items.AddRange(New Object() {"Janvier", "Février", "Mars", "Avril", "Mai", "Juin", "Juillet", "Août", "Septembre", "Octobre", "Novembre", "Décembre"})
        Me.MonthComboBox.Location = New System.Drawing.Point(66, 42)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Size = New System.Drawing.Size(139, 21)
        Me.MonthComboBox.TabIndex = 45
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'searchEventForm
        '
        Me.AcceptButton = Me.searchButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.abortButton
        Me.ClientSize = New System.Drawing.Size(592, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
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
        Me.Name = "searchEventForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher un évènement historique"
        CType(Me.foundRecordsDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DayUpDown, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DayUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SearchDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents foundRecordsTargetDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents foundReminderstext As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents foundRecordIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
