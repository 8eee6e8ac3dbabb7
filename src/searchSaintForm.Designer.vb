<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class searchSaintForm
    Inherits System.Windows.Forms.Form

    'Form écrase la méthode Dispose pour nettoyer la liste des composants.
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
        Me.ModifButton = New System.Windows.Forms.Button()
        Me.displayTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.searchNextButton = New System.Windows.Forms.Button()
        Me.searchButton = New System.Windows.Forms.Button()
        Me.searchTextBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.dateGroupBox = New System.Windows.Forms.GroupBox()
        Me.searchDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.dayUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.monthComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dateTextBox = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.dateGroupBox.SuspendLayout()
        CType(Me.dayUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'abortButton
        '
        Me.abortButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.abortButton.Location = New System.Drawing.Point(354, 187)
        Me.abortButton.Name = "abortButton"
        Me.abortButton.Size = New System.Drawing.Size(110, 28)
        Me.abortButton.TabIndex = 51
        Me.abortButton.Text = "Annuler"
        Me.abortButton.UseVisualStyleBackColor = True
        '
        'ModifButton
        '
        Me.ModifButton.Enabled = False
        Me.ModifButton.Location = New System.Drawing.Point(152, 187)
        Me.ModifButton.Name = "ModifButton"
        Me.ModifButton.Size = New System.Drawing.Size(162, 26)
        Me.ModifButton.TabIndex = 47
        Me.ModifButton.Text = "Enregistrer la modification"
        Me.ModifButton.UseVisualStyleBackColor = True
        '
        'displayTextBox
        '
        Me.displayTextBox.Location = New System.Drawing.Point(152, 149)
        Me.displayTextBox.Name = "displayTextBox"
        Me.displayTextBox.Size = New System.Drawing.Size(278, 20)
        Me.displayTextBox.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.displayTextBox, "Vous pouvez modifier le texte à afficher")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(153, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Affichage"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.searchNextButton)
        Me.GroupBox1.Controls.Add(Me.searchButton)
        Me.GroupBox1.Controls.Add(Me.searchTextBox)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(245, 117)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rechercher un saint"
        '
        'searchNextButton
        '
        Me.searchNextButton.Enabled = False
        Me.searchNextButton.Location = New System.Drawing.Point(137, 68)
        Me.searchNextButton.Name = "searchNextButton"
        Me.searchNextButton.Size = New System.Drawing.Size(97, 28)
        Me.searchNextButton.TabIndex = 49
        Me.searchNextButton.Text = "Suivant"
        Me.searchNextButton.UseVisualStyleBackColor = True
        '
        'searchButton
        '
        Me.searchButton.Enabled = False
        Me.searchButton.Location = New System.Drawing.Point(13, 68)
        Me.searchButton.Name = "searchButton"
        Me.searchButton.Size = New System.Drawing.Size(97, 28)
        Me.searchButton.TabIndex = 48
        Me.searchButton.Text = "Rechercher"
        Me.searchButton.UseVisualStyleBackColor = True
        '
        'searchTextBox
        '
        Me.searchTextBox.Location = New System.Drawing.Point(13, 42)
        Me.searchTextBox.Name = "searchTextBox"
        Me.searchTextBox.Size = New System.Drawing.Size(221, 20)
        Me.searchTextBox.TabIndex = 47
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(132, 13)
        Me.Label44.TabIndex = 46
        Me.Label44.Text = "Nom du saint à rechercher"
        '
        'dateGroupBox
        '
        Me.dateGroupBox.Controls.Add(Me.searchDateCheckBox)
        Me.dateGroupBox.Controls.Add(Me.dayUpDown)
        Me.dateGroupBox.Controls.Add(Me.Label3)
        Me.dateGroupBox.Controls.Add(Me.Label2)
        Me.dateGroupBox.Controls.Add(Me.monthComboBox)
        Me.dateGroupBox.Location = New System.Drawing.Point(315, 12)
        Me.dateGroupBox.Name = "dateGroupBox"
        Me.dateGroupBox.Size = New System.Drawing.Size(265, 117)
        Me.dateGroupBox.TabIndex = 58
        Me.dateGroupBox.TabStop = False
        Me.dateGroupBox.Text = "Date d'affichage"
        '
        'searchDateCheckBox
        '
        Me.searchDateCheckBox.AutoSize = True
        Me.searchDateCheckBox.Location = New System.Drawing.Point(24, 19)
        Me.searchDateCheckBox.Name = "searchDateCheckBox"
        Me.searchDateCheckBox.Size = New System.Drawing.Size(196, 17)
        Me.searchDateCheckBox.TabIndex = 63
        Me.searchDateCheckBox.Text = "Chercher suivant la date d'affichage"
        Me.searchDateCheckBox.UseVisualStyleBackColor = True
        '
        'dayUpDown
        '
        Me.dayUpDown.Enabled = False
        Me.dayUpDown.Location = New System.Drawing.Point(43, 58)
        Me.dayUpDown.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.dayUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dayUpDown.Name = "dayUpDown"
        Me.dayUpDown.Size = New System.Drawing.Size(41, 20)
        Me.dayUpDown.TabIndex = 62
        Me.dayUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(124, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Mois"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Jour"
        '
        'monthComboBox
        '
        Me.monthComboBox.Enabled = False
        Me.monthComboBox.FormattingEnabled = True
        Me.monthComboBox.Items.AddRange(New Object() {"Janvier", "Février", "Mars", "Avril", "Mai", "Juin", "Juillet", "Août", "Septembre", "Octobre", "Novembre", "Décembre"})
        Me.monthComboBox.Location = New System.Drawing.Point(93, 57)
        Me.monthComboBox.Name = "monthComboBox"
        Me.monthComboBox.Size = New System.Drawing.Size(104, 21)
        Me.monthComboBox.TabIndex = 58
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(283, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "OU"
        '
        'dateTextBox
        '
        Me.dateTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.dateTextBox.Location = New System.Drawing.Point(57, 149)
        Me.dateTextBox.Name = "dateTextBox"
        Me.dateTextBox.ReadOnly = True
        Me.dateTextBox.Size = New System.Drawing.Size(89, 20)
        Me.dateTextBox.TabIndex = 60
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(60, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Date"
        '
        'searchSaintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 251)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dateTextBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dateGroupBox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.displayTextBox)
        Me.Controls.Add(Me.abortButton)
        Me.Controls.Add(Me.ModifButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "searchSaintForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher / modifier le saint du jour"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.dateGroupBox.ResumeLayout(False)
        Me.dateGroupBox.PerformLayout()
        CType(Me.dayUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents abortButton As System.Windows.Forms.Button
    Friend WithEvents ModifButton As System.Windows.Forms.Button
    Friend WithEvents displayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents searchButton As System.Windows.Forms.Button
    Friend WithEvents searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents dateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents dayUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents monthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents searchNextButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents searchDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
