<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RemindersTextBox = New System.Windows.Forms.RichTextBox()
        Me.eventsTextBox = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.addRecordMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddReminderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addBirthdayMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addEventMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchReminderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchBirthdayMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchEventMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchSaintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.optionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dateUpDown = New System.Windows.Forms.NumericUpDown()
        Me.mainDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.saintDuJourLabel = New System.Windows.Forms.Label()
        Me.dayOfYearLabel = New System.Windows.Forms.Label()
        Me.monthYearLabel = New System.Windows.Forms.Label()
        Me.WeekdayLabel = New System.Windows.Forms.Label()
        Me.dateLabel = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.dayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.dateUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 2000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'RemindersTextBox
        '
        Me.RemindersTextBox.BackColor = System.Drawing.Color.White
        Me.RemindersTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RemindersTextBox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.RemindersTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemindersTextBox.Location = New System.Drawing.Point(17, 221)
        Me.RemindersTextBox.Name = "RemindersTextBox"
        Me.RemindersTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RemindersTextBox.Size = New System.Drawing.Size(279, 191)
        Me.RemindersTextBox.TabIndex = 12
        Me.RemindersTextBox.Text = resources.GetString("RemindersTextBox.Text")
        Me.ToolTip1.SetToolTip(Me.RemindersTextBox, "Double clic pour modifier / supprimer")
        '
        'eventsTextBox
        '
        Me.eventsTextBox.BackColor = System.Drawing.Color.White
        Me.eventsTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.eventsTextBox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.eventsTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eventsTextBox.Location = New System.Drawing.Point(313, 76)
        Me.eventsTextBox.Name = "eventsTextBox"
        Me.eventsTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.eventsTextBox.Size = New System.Drawing.Size(279, 336)
        Me.eventsTextBox.TabIndex = 10
        Me.eventsTextBox.Text = "Evénement Numéro 1"
        Me.ToolTip1.SetToolTip(Me.eventsTextBox, "Double clic pour modifier / supprimer")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addRecordMenu, Me.searchRecordMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(603, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'addRecordMenu
        '
        Me.addRecordMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddReminderMenuItem, Me.addBirthdayMenuItem, Me.addEventMenuItem})
        Me.addRecordMenu.Name = "addRecordMenu"
        Me.addRecordMenu.Size = New System.Drawing.Size(117, 20)
        Me.addRecordMenu.Text = "Ajouter une entrée"
        '
        'AddReminderMenuItem
        '
        Me.AddReminderMenuItem.Name = "AddReminderMenuItem"
        Me.AddReminderMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.AddReminderMenuItem.Text = "Ajouter un pense-bête..."
        '
        'addBirthdayMenuItem
        '
        Me.addBirthdayMenuItem.Name = "addBirthdayMenuItem"
        Me.addBirthdayMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.addBirthdayMenuItem.Text = "Ajouter un anniversaire..."
        '
        'addEventMenuItem
        '
        Me.addEventMenuItem.Name = "addEventMenuItem"
        Me.addEventMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.addEventMenuItem.Text = "Ajouter un événement historique..."
        '
        'searchRecordMenuItem
        '
        Me.searchRecordMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.searchReminderMenuItem, Me.searchBirthdayMenuItem, Me.searchEventMenuItem, Me.searchSaintMenuItem})
        Me.searchRecordMenuItem.Name = "searchRecordMenuItem"
        Me.searchRecordMenuItem.Size = New System.Drawing.Size(198, 20)
        Me.searchRecordMenuItem.Text = "Rechercher et modifier une entrée"
        '
        'searchReminderMenuItem
        '
        Me.searchReminderMenuItem.Name = "searchReminderMenuItem"
        Me.searchReminderMenuItem.Size = New System.Drawing.Size(328, 22)
        Me.searchReminderMenuItem.Text = "Modifier / supprimer un pense-bête..."
        '
        'searchBirthdayMenuItem
        '
        Me.searchBirthdayMenuItem.Name = "searchBirthdayMenuItem"
        Me.searchBirthdayMenuItem.Size = New System.Drawing.Size(328, 22)
        Me.searchBirthdayMenuItem.Text = "Modifier / supprimer un anniversaire..."
        '
        'searchEventMenuItem
        '
        Me.searchEventMenuItem.Name = "searchEventMenuItem"
        Me.searchEventMenuItem.Size = New System.Drawing.Size(328, 22)
        Me.searchEventMenuItem.Text = "Modifier / supprimer un événement historique..."
        '
        'searchSaintMenuItem
        '
        Me.searchSaintMenuItem.Name = "searchSaintMenuItem"
        Me.searchSaintMenuItem.Size = New System.Drawing.Size(328, 22)
        Me.searchSaintMenuItem.Text = "Rechercher / modifier un saint du jour..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.optionsMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(103, 20)
        Me.ToolStripMenuItem1.Text = "Options et infos"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AboutToolStripMenuItem.Text = "A propos d'Ephéméride"
        '
        'optionsMenuItem
        '
        Me.optionsMenuItem.Name = "optionsMenuItem"
        Me.optionsMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.optionsMenuItem.Text = "Options"
        '
        'dateUpDown
        '
        Me.dateUpDown.Location = New System.Drawing.Point(336, 40)
        Me.dateUpDown.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dateUpDown.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.dateUpDown.Name = "dateUpDown"
        Me.dateUpDown.Size = New System.Drawing.Size(18, 20)
        Me.dateUpDown.TabIndex = 8
        '
        'mainDatePicker
        '
        Me.mainDatePicker.Checked = False
        Me.mainDatePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainDatePicker.Location = New System.Drawing.Point(354, 39)
        Me.mainDatePicker.Name = "mainDatePicker"
        Me.mainDatePicker.Size = New System.Drawing.Size(217, 22)
        Me.mainDatePicker.TabIndex = 7
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderColor = System.Drawing.Color.White
        Me.RectangleShape2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.RectangleShape2.FillColor = System.Drawing.Color.White
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape2.Location = New System.Drawing.Point(308, 71)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.SelectionColor = System.Drawing.Color.White
        Me.RectangleShape2.Size = New System.Drawing.Size(286, 342)
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1, Me.RectangleShape2})
        Me.ShapeContainer3.Size = New System.Drawing.Size(603, 422)
        Me.ShapeContainer3.TabIndex = 9
        Me.ShapeContainer3.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.White
        Me.RectangleShape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.RectangleShape1.FillColor = System.Drawing.Color.White
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(10, 37)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.SelectionColor = System.Drawing.Color.White
        Me.RectangleShape1.Size = New System.Drawing.Size(286, 376)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.saintDuJourLabel)
        Me.Panel1.Controls.Add(Me.dayOfYearLabel)
        Me.Panel1.Controls.Add(Me.monthYearLabel)
        Me.Panel1.Controls.Add(Me.WeekdayLabel)
        Me.Panel1.Controls.Add(Me.dateLabel)
        Me.Panel1.Controls.Add(Me.ShapeContainer2)
        Me.Panel1.Location = New System.Drawing.Point(15, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(279, 178)
        Me.Panel1.TabIndex = 11
        '
        'saintDuJourLabel
        '
        Me.saintDuJourLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saintDuJourLabel.Location = New System.Drawing.Point(-8, 129)
        Me.saintDuJourLabel.Name = "saintDuJourLabel"
        Me.saintDuJourLabel.Size = New System.Drawing.Size(287, 36)
        Me.saintDuJourLabel.TabIndex = 4
        Me.saintDuJourLabel.Text = "Sainte Quelque Chose"
        Me.saintDuJourLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dayOfYearLabel
        '
        Me.dayOfYearLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dayOfYearLabel.Location = New System.Drawing.Point(-8, 106)
        Me.dayOfYearLabel.Name = "dayOfYearLabel"
        Me.dayOfYearLabel.Size = New System.Drawing.Size(287, 20)
        Me.dayOfYearLabel.TabIndex = 3
        Me.dayOfYearLabel.Text = "299 ième jour de l'année"
        Me.dayOfYearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'monthYearLabel
        '
        Me.monthYearLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.monthYearLabel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monthYearLabel.ForeColor = System.Drawing.Color.OrangeRed
        Me.monthYearLabel.Location = New System.Drawing.Point(-8, 80)
        Me.monthYearLabel.Name = "monthYearLabel"
        Me.monthYearLabel.Size = New System.Drawing.Size(287, 26)
        Me.monthYearLabel.TabIndex = 2
        Me.monthYearLabel.Text = "Septembre 2013"
        Me.monthYearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WeekdayLabel
        '
        Me.WeekdayLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WeekdayLabel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeekdayLabel.ForeColor = System.Drawing.Color.OrangeRed
        Me.WeekdayLabel.Location = New System.Drawing.Point(-8, -3)
        Me.WeekdayLabel.Name = "WeekdayLabel"
        Me.WeekdayLabel.Size = New System.Drawing.Size(287, 33)
        Me.WeekdayLabel.TabIndex = 0
        Me.WeekdayLabel.Text = "Dimanche"
        Me.WeekdayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dateLabel
        '
        Me.dateLabel.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLabel.ForeColor = System.Drawing.Color.OrangeRed
        Me.dateLabel.Location = New System.Drawing.Point(-8, 18)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(287, 69)
        Me.dateLabel.TabIndex = 1
        Me.dateLabel.Text = "30"
        Me.dateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(279, 178)
        Me.ShapeContainer2.TabIndex = 5
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Black
        Me.LineShape2.Enabled = False
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 2
        Me.LineShape2.X2 = 270
        Me.LineShape2.Y1 = 128
        Me.LineShape2.Y2 = 128
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Black
        Me.LineShape1.Enabled = False
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 2
        Me.LineShape1.X2 = 270
        Me.LineShape1.Y1 = 165
        Me.LineShape1.Y2 = 165
        '
        'dayTimer
        '
        Me.dayTimer.Interval = 60000
        '
        'mainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 422)
        Me.Controls.Add(Me.RemindersTextBox)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.eventsTextBox)
        Me.Controls.Add(Me.dateUpDown)
        Me.Controls.Add(Me.mainDatePicker)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ShapeContainer3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "mainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aujourd8"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.dateUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents addRecordMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddReminderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addBirthdayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addEventMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents searchRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents searchReminderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents searchBirthdayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents searchEventMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents searchSaintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dateUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents mainDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents eventsTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents RemindersTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents saintDuJourLabel As System.Windows.Forms.Label
    Friend WithEvents dayOfYearLabel As System.Windows.Forms.Label
    Friend WithEvents monthYearLabel As System.Windows.Forms.Label
    Friend WithEvents WeekdayLabel As System.Windows.Forms.Label
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents dayTimer As System.Windows.Forms.Timer
    Friend WithEvents optionsMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
