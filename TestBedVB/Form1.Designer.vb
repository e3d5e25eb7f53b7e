<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.mainTabControl = New System.Windows.Forms.TabControl()
        Me.dataTabPage = New System.Windows.Forms.TabPage()
        Me.dateTimeTabPage = New System.Windows.Forms.TabPage()
        Me.dateTimeAddWeekDaysGroupBox = New System.Windows.Forms.GroupBox()
        Me.dateTimeAddWeekDaysFinalDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.dateTimeAddWeekDaysFinalDateLabel = New System.Windows.Forms.Label()
        Me.dateTimeAddWeekDaysTotalDaysValueLabel = New System.Windows.Forms.Label()
        Me.dateTimeAddWeekDaysTotalDaysLabel = New System.Windows.Forms.Label()
        Me.dateTimeAddWeekDaysSecondsSpinner = New System.Windows.Forms.NumericUpDown()
        Me.dateTimeAddWeekDaysSecondsLabel = New System.Windows.Forms.Label()
        Me.dateTimeAddWeekDaysMinutesSpinner = New System.Windows.Forms.NumericUpDown()
        Me.dateTimeAddWeekDaysMinutesLabel = New System.Windows.Forms.Label()
        Me.dateTimeAddWeekDaysHoursSpinner = New System.Windows.Forms.NumericUpDown()
        Me.dateTimeAddWeekDaysHoursLabel = New System.Windows.Forms.Label()
        Me.dateTimeAddWeekDaysDaysSpinner = New System.Windows.Forms.NumericUpDown()
        Me.dateTimeAddWeekDaysDaysLabel = New System.Windows.Forms.Label()
        Me.dateTimeAddWeekDaysInitialDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.dateTimeAddWeekDaysInitialDateLabel = New System.Windows.Forms.Label()
        Me.dateTimeIsWeekDayGroupBox = New System.Windows.Forms.GroupBox()
        Me.dateTimeIsWeekDayCheckBox = New System.Windows.Forms.CheckBox()
        Me.dateTimeIsWeekDayDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.enumerableTabPage = New System.Windows.Forms.TabPage()
        Me.enumerableRandomizeGroupBox = New System.Windows.Forms.GroupBox()
        Me.enumerableRandomizeRandomizeButton = New System.Windows.Forms.Button()
        Me.enumerableRandomizeMoveDownButton = New System.Windows.Forms.Button()
        Me.enumerableRandomizeMoveUpButton = New System.Windows.Forms.Button()
        Me.enumerableRandomizeDeleteButton = New System.Windows.Forms.Button()
        Me.enumerableRandomizeAddButton = New System.Windows.Forms.Button()
        Me.enumerableRandomizeItemTextBox = New System.Windows.Forms.TextBox()
        Me.enumerableRandomizeItemsListBox = New System.Windows.Forms.ListBox()
        Me.enumerableRandomizeItemsLabel = New System.Windows.Forms.Label()
        Me.imageTabPage = New System.Windows.Forms.TabPage()
        Me.imageCopyJpegButton = New System.Windows.Forms.Button()
        Me.imageCopyBitmapButton = New System.Windows.Forms.Button()
        Me.imageDestinationPictureBox = New System.Windows.Forms.PictureBox()
        Me.imageCopyButton = New System.Windows.Forms.Button()
        Me.imageLoadButton = New System.Windows.Forms.Button()
        Me.imageSourcePictureBox = New System.Windows.Forms.PictureBox()
        Me.numericsTabPage = New System.Windows.Forms.TabPage()
        Me.randomTabPage = New System.Windows.Forms.TabPage()
        Me.randomDataGridView = New System.Windows.Forms.DataGridView()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightingColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightingPercentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OccurrencesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OccurrencesPercentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.randomGenerateButton = New System.Windows.Forms.Button()
        Me.randomRefreshButton = New System.Windows.Forms.Button()
        Me.randomDefaultWeightingSpinner = New System.Windows.Forms.NumericUpDown()
        Me.randomDefaultWeightingCheckBox = New System.Windows.Forms.CheckBox()
        Me.randomMaxValueSpinner = New System.Windows.Forms.NumericUpDown()
        Me.randomMaxValueLabel = New System.Windows.Forms.Label()
        Me.randomMinValueSpinner = New System.Windows.Forms.NumericUpDown()
        Me.randomMinValueCheckBox = New System.Windows.Forms.CheckBox()
        Me.stringTabPage = New System.Windows.Forms.TabPage()
        Me.stringTabControl = New System.Windows.Forms.TabControl()
        Me.stringSubstringTabPage = New System.Windows.Forms.TabPage()
        Me.stringSubstringOutputListBox = New System.Windows.Forms.ListBox()
        Me.stringSubstringsByCountButton = New System.Windows.Forms.Button()
        Me.stringSubstringSourceTextBox = New System.Windows.Forms.TextBox()
        Me.stringSubstringByLengthButton = New System.Windows.Forms.Button()
        Me.stringSubstringLengthSpinner = New System.Windows.Forms.NumericUpDown()
        Me.stringSubstringCountSpinner = New System.Windows.Forms.NumericUpDown()
        Me.stringOtherTabPage = New System.Windows.Forms.TabPage()
        Me.stringTitleCaseGroupBox = New System.Windows.Forms.GroupBox()
        Me.stringTitleCaseOutputTextBox = New System.Windows.Forms.TextBox()
        Me.stringTitleCaseInvariantButton = New System.Windows.Forms.Button()
        Me.stringTitleCaseSelectedButton = New System.Windows.Forms.Button()
        Me.stringTitleCaseCurrentButton = New System.Windows.Forms.Button()
        Me.stringTitleCaseAcronymsCheckBox = New System.Windows.Forms.CheckBox()
        Me.stringTitleCaseCultureComboBox = New System.Windows.Forms.ComboBox()
        Me.stringTitleCaseCultureLabel = New System.Windows.Forms.Label()
        Me.stringTitleCaseInputTextBox = New System.Windows.Forms.TextBox()
        Me.stringTitleCaseInputLabel = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.enumerableRandomizeSortButton = New System.Windows.Forms.Button()
        Me.mainTabControl.SuspendLayout()
        Me.dateTimeTabPage.SuspendLayout()
        Me.dateTimeAddWeekDaysGroupBox.SuspendLayout()
        CType(Me.dateTimeAddWeekDaysSecondsSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateTimeAddWeekDaysMinutesSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateTimeAddWeekDaysHoursSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateTimeAddWeekDaysDaysSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dateTimeIsWeekDayGroupBox.SuspendLayout()
        Me.enumerableTabPage.SuspendLayout()
        Me.enumerableRandomizeGroupBox.SuspendLayout()
        Me.imageTabPage.SuspendLayout()
        CType(Me.imageDestinationPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageSourcePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.randomTabPage.SuspendLayout()
        CType(Me.randomDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.randomDefaultWeightingSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.randomMaxValueSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.randomMinValueSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stringTabPage.SuspendLayout()
        Me.stringTabControl.SuspendLayout()
        Me.stringSubstringTabPage.SuspendLayout()
        CType(Me.stringSubstringLengthSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stringSubstringCountSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stringOtherTabPage.SuspendLayout()
        Me.stringTitleCaseGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainTabControl
        '
        Me.mainTabControl.Controls.Add(Me.dataTabPage)
        Me.mainTabControl.Controls.Add(Me.dateTimeTabPage)
        Me.mainTabControl.Controls.Add(Me.enumerableTabPage)
        Me.mainTabControl.Controls.Add(Me.imageTabPage)
        Me.mainTabControl.Controls.Add(Me.numericsTabPage)
        Me.mainTabControl.Controls.Add(Me.randomTabPage)
        Me.mainTabControl.Controls.Add(Me.stringTabPage)
        Me.mainTabControl.Location = New System.Drawing.Point(12, 12)
        Me.mainTabControl.Name = "mainTabControl"
        Me.mainTabControl.SelectedIndex = 0
        Me.mainTabControl.Size = New System.Drawing.Size(776, 426)
        Me.mainTabControl.TabIndex = 0
        '
        'dataTabPage
        '
        Me.dataTabPage.Location = New System.Drawing.Point(4, 22)
        Me.dataTabPage.Name = "dataTabPage"
        Me.dataTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.dataTabPage.Size = New System.Drawing.Size(768, 400)
        Me.dataTabPage.TabIndex = 0
        Me.dataTabPage.Text = "Data"
        Me.dataTabPage.UseVisualStyleBackColor = True
        '
        'dateTimeTabPage
        '
        Me.dateTimeTabPage.Controls.Add(Me.dateTimeAddWeekDaysGroupBox)
        Me.dateTimeTabPage.Controls.Add(Me.dateTimeIsWeekDayGroupBox)
        Me.dateTimeTabPage.Location = New System.Drawing.Point(4, 22)
        Me.dateTimeTabPage.Name = "dateTimeTabPage"
        Me.dateTimeTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.dateTimeTabPage.Size = New System.Drawing.Size(768, 400)
        Me.dateTimeTabPage.TabIndex = 1
        Me.dateTimeTabPage.Text = "DateTime"
        Me.dateTimeTabPage.UseVisualStyleBackColor = True
        '
        'dateTimeAddWeekDaysGroupBox
        '
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysFinalDatePicker)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysFinalDateLabel)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysTotalDaysValueLabel)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysTotalDaysLabel)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysSecondsSpinner)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysSecondsLabel)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysMinutesSpinner)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysMinutesLabel)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysHoursSpinner)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysHoursLabel)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysDaysSpinner)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysDaysLabel)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysInitialDatePicker)
        Me.dateTimeAddWeekDaysGroupBox.Controls.Add(Me.dateTimeAddWeekDaysInitialDateLabel)
        Me.dateTimeAddWeekDaysGroupBox.Location = New System.Drawing.Point(6, 59)
        Me.dateTimeAddWeekDaysGroupBox.Name = "dateTimeAddWeekDaysGroupBox"
        Me.dateTimeAddWeekDaysGroupBox.Size = New System.Drawing.Size(302, 204)
        Me.dateTimeAddWeekDaysGroupBox.TabIndex = 1
        Me.dateTimeAddWeekDaysGroupBox.TabStop = False
        Me.dateTimeAddWeekDaysGroupBox.Text = "AddWeekDays"
        '
        'dateTimeAddWeekDaysFinalDatePicker
        '
        Me.dateTimeAddWeekDaysFinalDatePicker.CustomFormat = "ddd,d,MMMM,yyyy h:mm:ss tt"
        Me.dateTimeAddWeekDaysFinalDatePicker.Enabled = False
        Me.dateTimeAddWeekDaysFinalDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTimeAddWeekDaysFinalDatePicker.Location = New System.Drawing.Point(76, 178)
        Me.dateTimeAddWeekDaysFinalDatePicker.Name = "dateTimeAddWeekDaysFinalDatePicker"
        Me.dateTimeAddWeekDaysFinalDatePicker.Size = New System.Drawing.Size(220, 20)
        Me.dateTimeAddWeekDaysFinalDatePicker.TabIndex = 13
        '
        'dateTimeAddWeekDaysFinalDateLabel
        '
        Me.dateTimeAddWeekDaysFinalDateLabel.AutoSize = True
        Me.dateTimeAddWeekDaysFinalDateLabel.Location = New System.Drawing.Point(6, 184)
        Me.dateTimeAddWeekDaysFinalDateLabel.Name = "dateTimeAddWeekDaysFinalDateLabel"
        Me.dateTimeAddWeekDaysFinalDateLabel.Size = New System.Drawing.Size(58, 13)
        Me.dateTimeAddWeekDaysFinalDateLabel.TabIndex = 12
        Me.dateTimeAddWeekDaysFinalDateLabel.Text = "&Final Date:"
        '
        'dateTimeAddWeekDaysTotalDaysValueLabel
        '
        Me.dateTimeAddWeekDaysTotalDaysValueLabel.AutoSize = True
        Me.dateTimeAddWeekDaysTotalDaysValueLabel.Location = New System.Drawing.Point(73, 151)
        Me.dateTimeAddWeekDaysTotalDaysValueLabel.Name = "dateTimeAddWeekDaysTotalDaysValueLabel"
        Me.dateTimeAddWeekDaysTotalDaysValueLabel.Size = New System.Drawing.Size(22, 13)
        Me.dateTimeAddWeekDaysTotalDaysValueLabel.TabIndex = 11
        Me.dateTimeAddWeekDaysTotalDaysValueLabel.Text = "0.0"
        '
        'dateTimeAddWeekDaysTotalDaysLabel
        '
        Me.dateTimeAddWeekDaysTotalDaysLabel.AutoSize = True
        Me.dateTimeAddWeekDaysTotalDaysLabel.Location = New System.Drawing.Point(6, 151)
        Me.dateTimeAddWeekDaysTotalDaysLabel.Name = "dateTimeAddWeekDaysTotalDaysLabel"
        Me.dateTimeAddWeekDaysTotalDaysLabel.Size = New System.Drawing.Size(61, 13)
        Me.dateTimeAddWeekDaysTotalDaysLabel.TabIndex = 10
        Me.dateTimeAddWeekDaysTotalDaysLabel.Text = "&Total Days:"
        '
        'dateTimeAddWeekDaysSecondsSpinner
        '
        Me.dateTimeAddWeekDaysSecondsSpinner.Location = New System.Drawing.Point(76, 123)
        Me.dateTimeAddWeekDaysSecondsSpinner.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.dateTimeAddWeekDaysSecondsSpinner.Name = "dateTimeAddWeekDaysSecondsSpinner"
        Me.dateTimeAddWeekDaysSecondsSpinner.Size = New System.Drawing.Size(120, 20)
        Me.dateTimeAddWeekDaysSecondsSpinner.TabIndex = 9
        '
        'dateTimeAddWeekDaysSecondsLabel
        '
        Me.dateTimeAddWeekDaysSecondsLabel.AutoSize = True
        Me.dateTimeAddWeekDaysSecondsLabel.Location = New System.Drawing.Point(6, 125)
        Me.dateTimeAddWeekDaysSecondsLabel.Name = "dateTimeAddWeekDaysSecondsLabel"
        Me.dateTimeAddWeekDaysSecondsLabel.Size = New System.Drawing.Size(52, 13)
        Me.dateTimeAddWeekDaysSecondsLabel.TabIndex = 8
        Me.dateTimeAddWeekDaysSecondsLabel.Text = "&Seconds:"
        '
        'dateTimeAddWeekDaysMinutesSpinner
        '
        Me.dateTimeAddWeekDaysMinutesSpinner.Location = New System.Drawing.Point(76, 97)
        Me.dateTimeAddWeekDaysMinutesSpinner.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.dateTimeAddWeekDaysMinutesSpinner.Name = "dateTimeAddWeekDaysMinutesSpinner"
        Me.dateTimeAddWeekDaysMinutesSpinner.Size = New System.Drawing.Size(120, 20)
        Me.dateTimeAddWeekDaysMinutesSpinner.TabIndex = 7
        '
        'dateTimeAddWeekDaysMinutesLabel
        '
        Me.dateTimeAddWeekDaysMinutesLabel.AutoSize = True
        Me.dateTimeAddWeekDaysMinutesLabel.Location = New System.Drawing.Point(6, 99)
        Me.dateTimeAddWeekDaysMinutesLabel.Name = "dateTimeAddWeekDaysMinutesLabel"
        Me.dateTimeAddWeekDaysMinutesLabel.Size = New System.Drawing.Size(47, 13)
        Me.dateTimeAddWeekDaysMinutesLabel.TabIndex = 6
        Me.dateTimeAddWeekDaysMinutesLabel.Text = "&Minutes:"
        '
        'dateTimeAddWeekDaysHoursSpinner
        '
        Me.dateTimeAddWeekDaysHoursSpinner.Location = New System.Drawing.Point(76, 71)
        Me.dateTimeAddWeekDaysHoursSpinner.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.dateTimeAddWeekDaysHoursSpinner.Name = "dateTimeAddWeekDaysHoursSpinner"
        Me.dateTimeAddWeekDaysHoursSpinner.Size = New System.Drawing.Size(120, 20)
        Me.dateTimeAddWeekDaysHoursSpinner.TabIndex = 5
        '
        'dateTimeAddWeekDaysHoursLabel
        '
        Me.dateTimeAddWeekDaysHoursLabel.AutoSize = True
        Me.dateTimeAddWeekDaysHoursLabel.Location = New System.Drawing.Point(6, 73)
        Me.dateTimeAddWeekDaysHoursLabel.Name = "dateTimeAddWeekDaysHoursLabel"
        Me.dateTimeAddWeekDaysHoursLabel.Size = New System.Drawing.Size(38, 13)
        Me.dateTimeAddWeekDaysHoursLabel.TabIndex = 4
        Me.dateTimeAddWeekDaysHoursLabel.Text = "&Hours:"
        '
        'dateTimeAddWeekDaysDaysSpinner
        '
        Me.dateTimeAddWeekDaysDaysSpinner.Location = New System.Drawing.Point(76, 45)
        Me.dateTimeAddWeekDaysDaysSpinner.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.dateTimeAddWeekDaysDaysSpinner.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.dateTimeAddWeekDaysDaysSpinner.Name = "dateTimeAddWeekDaysDaysSpinner"
        Me.dateTimeAddWeekDaysDaysSpinner.Size = New System.Drawing.Size(120, 20)
        Me.dateTimeAddWeekDaysDaysSpinner.TabIndex = 3
        '
        'dateTimeAddWeekDaysDaysLabel
        '
        Me.dateTimeAddWeekDaysDaysLabel.AutoSize = True
        Me.dateTimeAddWeekDaysDaysLabel.Location = New System.Drawing.Point(6, 47)
        Me.dateTimeAddWeekDaysDaysLabel.Name = "dateTimeAddWeekDaysDaysLabel"
        Me.dateTimeAddWeekDaysDaysLabel.Size = New System.Drawing.Size(34, 13)
        Me.dateTimeAddWeekDaysDaysLabel.TabIndex = 2
        Me.dateTimeAddWeekDaysDaysLabel.Text = "&Days:"
        '
        'dateTimeAddWeekDaysInitialDatePicker
        '
        Me.dateTimeAddWeekDaysInitialDatePicker.CustomFormat = "ddd,d,MMMM,yyyy h:mm:ss tt"
        Me.dateTimeAddWeekDaysInitialDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTimeAddWeekDaysInitialDatePicker.Location = New System.Drawing.Point(76, 19)
        Me.dateTimeAddWeekDaysInitialDatePicker.Name = "dateTimeAddWeekDaysInitialDatePicker"
        Me.dateTimeAddWeekDaysInitialDatePicker.Size = New System.Drawing.Size(220, 20)
        Me.dateTimeAddWeekDaysInitialDatePicker.TabIndex = 1
        '
        'dateTimeAddWeekDaysInitialDateLabel
        '
        Me.dateTimeAddWeekDaysInitialDateLabel.AutoSize = True
        Me.dateTimeAddWeekDaysInitialDateLabel.Location = New System.Drawing.Point(6, 25)
        Me.dateTimeAddWeekDaysInitialDateLabel.Name = "dateTimeAddWeekDaysInitialDateLabel"
        Me.dateTimeAddWeekDaysInitialDateLabel.Size = New System.Drawing.Size(58, 13)
        Me.dateTimeAddWeekDaysInitialDateLabel.TabIndex = 0
        Me.dateTimeAddWeekDaysInitialDateLabel.Text = "&Initial date:"
        '
        'dateTimeIsWeekDayGroupBox
        '
        Me.dateTimeIsWeekDayGroupBox.Controls.Add(Me.dateTimeIsWeekDayCheckBox)
        Me.dateTimeIsWeekDayGroupBox.Controls.Add(Me.dateTimeIsWeekDayDatePicker)
        Me.dateTimeIsWeekDayGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.dateTimeIsWeekDayGroupBox.Name = "dateTimeIsWeekDayGroupBox"
        Me.dateTimeIsWeekDayGroupBox.Size = New System.Drawing.Size(302, 47)
        Me.dateTimeIsWeekDayGroupBox.TabIndex = 0
        Me.dateTimeIsWeekDayGroupBox.TabStop = False
        Me.dateTimeIsWeekDayGroupBox.Text = "IsWeekDay"
        '
        'dateTimeIsWeekDayCheckBox
        '
        Me.dateTimeIsWeekDayCheckBox.AutoSize = True
        Me.dateTimeIsWeekDayCheckBox.Enabled = False
        Me.dateTimeIsWeekDayCheckBox.Location = New System.Drawing.Point(212, 24)
        Me.dateTimeIsWeekDayCheckBox.Name = "dateTimeIsWeekDayCheckBox"
        Me.dateTimeIsWeekDayCheckBox.Size = New System.Drawing.Size(77, 17)
        Me.dateTimeIsWeekDayCheckBox.TabIndex = 1
        Me.dateTimeIsWeekDayCheckBox.Text = "Week Day"
        Me.dateTimeIsWeekDayCheckBox.UseVisualStyleBackColor = True
        '
        'dateTimeIsWeekDayDatePicker
        '
        Me.dateTimeIsWeekDayDatePicker.Location = New System.Drawing.Point(6, 19)
        Me.dateTimeIsWeekDayDatePicker.Name = "dateTimeIsWeekDayDatePicker"
        Me.dateTimeIsWeekDayDatePicker.Size = New System.Drawing.Size(200, 20)
        Me.dateTimeIsWeekDayDatePicker.TabIndex = 0
        '
        'enumerableTabPage
        '
        Me.enumerableTabPage.Controls.Add(Me.enumerableRandomizeGroupBox)
        Me.enumerableTabPage.Location = New System.Drawing.Point(4, 22)
        Me.enumerableTabPage.Name = "enumerableTabPage"
        Me.enumerableTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.enumerableTabPage.Size = New System.Drawing.Size(768, 400)
        Me.enumerableTabPage.TabIndex = 2
        Me.enumerableTabPage.Text = "Enumerable"
        Me.enumerableTabPage.UseVisualStyleBackColor = True
        '
        'enumerableRandomizeGroupBox
        '
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeSortButton)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeRandomizeButton)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeMoveDownButton)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeMoveUpButton)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeDeleteButton)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeAddButton)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeItemTextBox)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeItemsListBox)
        Me.enumerableRandomizeGroupBox.Controls.Add(Me.enumerableRandomizeItemsLabel)
        Me.enumerableRandomizeGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.enumerableRandomizeGroupBox.Name = "enumerableRandomizeGroupBox"
        Me.enumerableRandomizeGroupBox.Size = New System.Drawing.Size(756, 388)
        Me.enumerableRandomizeGroupBox.TabIndex = 0
        Me.enumerableRandomizeGroupBox.TabStop = False
        Me.enumerableRandomizeGroupBox.Text = "Randomize"
        '
        'enumerableRandomizeRandomizeButton
        '
        Me.enumerableRandomizeRandomizeButton.Location = New System.Drawing.Point(177, 189)
        Me.enumerableRandomizeRandomizeButton.Name = "enumerableRandomizeRandomizeButton"
        Me.enumerableRandomizeRandomizeButton.Size = New System.Drawing.Size(75, 23)
        Me.enumerableRandomizeRandomizeButton.TabIndex = 7
        Me.enumerableRandomizeRandomizeButton.Text = "&Randomize"
        Me.enumerableRandomizeRandomizeButton.UseVisualStyleBackColor = True
        '
        'enumerableRandomizeMoveDownButton
        '
        Me.enumerableRandomizeMoveDownButton.Location = New System.Drawing.Point(177, 160)
        Me.enumerableRandomizeMoveDownButton.Name = "enumerableRandomizeMoveDownButton"
        Me.enumerableRandomizeMoveDownButton.Size = New System.Drawing.Size(75, 23)
        Me.enumerableRandomizeMoveDownButton.TabIndex = 6
        Me.enumerableRandomizeMoveDownButton.Text = "Move Down"
        Me.enumerableRandomizeMoveDownButton.UseVisualStyleBackColor = True
        '
        'enumerableRandomizeMoveUpButton
        '
        Me.enumerableRandomizeMoveUpButton.Location = New System.Drawing.Point(177, 131)
        Me.enumerableRandomizeMoveUpButton.Name = "enumerableRandomizeMoveUpButton"
        Me.enumerableRandomizeMoveUpButton.Size = New System.Drawing.Size(75, 23)
        Me.enumerableRandomizeMoveUpButton.TabIndex = 5
        Me.enumerableRandomizeMoveUpButton.Text = "Move Up"
        Me.enumerableRandomizeMoveUpButton.UseVisualStyleBackColor = True
        '
        'enumerableRandomizeDeleteButton
        '
        Me.enumerableRandomizeDeleteButton.Location = New System.Drawing.Point(177, 100)
        Me.enumerableRandomizeDeleteButton.Name = "enumerableRandomizeDeleteButton"
        Me.enumerableRandomizeDeleteButton.Size = New System.Drawing.Size(75, 23)
        Me.enumerableRandomizeDeleteButton.TabIndex = 4
        Me.enumerableRandomizeDeleteButton.Text = "Delete"
        Me.enumerableRandomizeDeleteButton.UseVisualStyleBackColor = True
        '
        'enumerableRandomizeAddButton
        '
        Me.enumerableRandomizeAddButton.Enabled = False
        Me.enumerableRandomizeAddButton.Location = New System.Drawing.Point(177, 71)
        Me.enumerableRandomizeAddButton.Name = "enumerableRandomizeAddButton"
        Me.enumerableRandomizeAddButton.Size = New System.Drawing.Size(75, 23)
        Me.enumerableRandomizeAddButton.TabIndex = 3
        Me.enumerableRandomizeAddButton.Text = "Add"
        Me.enumerableRandomizeAddButton.UseVisualStyleBackColor = True
        '
        'enumerableRandomizeItemTextBox
        '
        Me.enumerableRandomizeItemTextBox.Location = New System.Drawing.Point(132, 45)
        Me.enumerableRandomizeItemTextBox.Name = "enumerableRandomizeItemTextBox"
        Me.enumerableRandomizeItemTextBox.Size = New System.Drawing.Size(120, 20)
        Me.enumerableRandomizeItemTextBox.TabIndex = 2
        '
        'enumerableRandomizeItemsListBox
        '
        Me.enumerableRandomizeItemsListBox.FormattingEnabled = True
        Me.enumerableRandomizeItemsListBox.Location = New System.Drawing.Point(6, 45)
        Me.enumerableRandomizeItemsListBox.Name = "enumerableRandomizeItemsListBox"
        Me.enumerableRandomizeItemsListBox.Size = New System.Drawing.Size(120, 173)
        Me.enumerableRandomizeItemsListBox.TabIndex = 1
        '
        'enumerableRandomizeItemsLabel
        '
        Me.enumerableRandomizeItemsLabel.AutoSize = True
        Me.enumerableRandomizeItemsLabel.Location = New System.Drawing.Point(6, 22)
        Me.enumerableRandomizeItemsLabel.Name = "enumerableRandomizeItemsLabel"
        Me.enumerableRandomizeItemsLabel.Size = New System.Drawing.Size(35, 13)
        Me.enumerableRandomizeItemsLabel.TabIndex = 0
        Me.enumerableRandomizeItemsLabel.Text = "Items:"
        '
        'imageTabPage
        '
        Me.imageTabPage.Controls.Add(Me.imageCopyJpegButton)
        Me.imageTabPage.Controls.Add(Me.imageCopyBitmapButton)
        Me.imageTabPage.Controls.Add(Me.imageDestinationPictureBox)
        Me.imageTabPage.Controls.Add(Me.imageCopyButton)
        Me.imageTabPage.Controls.Add(Me.imageLoadButton)
        Me.imageTabPage.Controls.Add(Me.imageSourcePictureBox)
        Me.imageTabPage.Location = New System.Drawing.Point(4, 22)
        Me.imageTabPage.Name = "imageTabPage"
        Me.imageTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.imageTabPage.Size = New System.Drawing.Size(768, 400)
        Me.imageTabPage.TabIndex = 3
        Me.imageTabPage.Text = "Image"
        Me.imageTabPage.UseVisualStyleBackColor = True
        '
        'imageCopyJpegButton
        '
        Me.imageCopyJpegButton.Location = New System.Drawing.Point(310, 93)
        Me.imageCopyJpegButton.Name = "imageCopyJpegButton"
        Me.imageCopyJpegButton.Size = New System.Drawing.Size(87, 23)
        Me.imageCopyJpegButton.TabIndex = 5
        Me.imageCopyJpegButton.Text = "Copy as &JPG"
        Me.imageCopyJpegButton.UseVisualStyleBackColor = True
        '
        'imageCopyBitmapButton
        '
        Me.imageCopyBitmapButton.Location = New System.Drawing.Point(310, 64)
        Me.imageCopyBitmapButton.Name = "imageCopyBitmapButton"
        Me.imageCopyBitmapButton.Size = New System.Drawing.Size(87, 23)
        Me.imageCopyBitmapButton.TabIndex = 4
        Me.imageCopyBitmapButton.Text = "Copy as &BMP"
        Me.imageCopyBitmapButton.UseVisualStyleBackColor = True
        '
        'imageDestinationPictureBox
        '
        Me.imageDestinationPictureBox.Location = New System.Drawing.Point(403, 6)
        Me.imageDestinationPictureBox.Name = "imageDestinationPictureBox"
        Me.imageDestinationPictureBox.Size = New System.Drawing.Size(298, 388)
        Me.imageDestinationPictureBox.TabIndex = 3
        Me.imageDestinationPictureBox.TabStop = False
        '
        'imageCopyButton
        '
        Me.imageCopyButton.Location = New System.Drawing.Point(310, 35)
        Me.imageCopyButton.Name = "imageCopyButton"
        Me.imageCopyButton.Size = New System.Drawing.Size(87, 23)
        Me.imageCopyButton.TabIndex = 2
        Me.imageCopyButton.Text = "&Copy"
        Me.imageCopyButton.UseVisualStyleBackColor = True
        '
        'imageLoadButton
        '
        Me.imageLoadButton.Location = New System.Drawing.Point(310, 6)
        Me.imageLoadButton.Name = "imageLoadButton"
        Me.imageLoadButton.Size = New System.Drawing.Size(87, 23)
        Me.imageLoadButton.TabIndex = 1
        Me.imageLoadButton.Text = "&Load"
        Me.imageLoadButton.UseVisualStyleBackColor = True
        '
        'imageSourcePictureBox
        '
        Me.imageSourcePictureBox.Location = New System.Drawing.Point(6, 6)
        Me.imageSourcePictureBox.Name = "imageSourcePictureBox"
        Me.imageSourcePictureBox.Size = New System.Drawing.Size(298, 388)
        Me.imageSourcePictureBox.TabIndex = 0
        Me.imageSourcePictureBox.TabStop = False
        '
        'numericsTabPage
        '
        Me.numericsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.numericsTabPage.Name = "numericsTabPage"
        Me.numericsTabPage.Size = New System.Drawing.Size(768, 400)
        Me.numericsTabPage.TabIndex = 6
        Me.numericsTabPage.Text = "Numerics"
        Me.numericsTabPage.UseVisualStyleBackColor = True
        '
        'randomTabPage
        '
        Me.randomTabPage.Controls.Add(Me.randomDataGridView)
        Me.randomTabPage.Controls.Add(Me.randomGenerateButton)
        Me.randomTabPage.Controls.Add(Me.randomRefreshButton)
        Me.randomTabPage.Controls.Add(Me.randomDefaultWeightingSpinner)
        Me.randomTabPage.Controls.Add(Me.randomDefaultWeightingCheckBox)
        Me.randomTabPage.Controls.Add(Me.randomMaxValueSpinner)
        Me.randomTabPage.Controls.Add(Me.randomMaxValueLabel)
        Me.randomTabPage.Controls.Add(Me.randomMinValueSpinner)
        Me.randomTabPage.Controls.Add(Me.randomMinValueCheckBox)
        Me.randomTabPage.Location = New System.Drawing.Point(4, 22)
        Me.randomTabPage.Name = "randomTabPage"
        Me.randomTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.randomTabPage.Size = New System.Drawing.Size(768, 400)
        Me.randomTabPage.TabIndex = 4
        Me.randomTabPage.Text = "Random"
        Me.randomTabPage.UseVisualStyleBackColor = True
        '
        'randomDataGridView
        '
        Me.randomDataGridView.AllowUserToAddRows = False
        Me.randomDataGridView.AllowUserToDeleteRows = False
        Me.randomDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.randomDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ValueColumn, Me.WeightingColumn, Me.WeightingPercentColumn, Me.OccurrencesColumn, Me.OccurrencesPercentColumn})
        Me.randomDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.randomDataGridView.Location = New System.Drawing.Point(214, 6)
        Me.randomDataGridView.Name = "randomDataGridView"
        Me.randomDataGridView.Size = New System.Drawing.Size(548, 388)
        Me.randomDataGridView.TabIndex = 17
        '
        'ValueColumn
        '
        Me.ValueColumn.HeaderText = "Value"
        Me.ValueColumn.Name = "ValueColumn"
        Me.ValueColumn.ReadOnly = True
        '
        'WeightingColumn
        '
        Me.WeightingColumn.HeaderText = "Weighting"
        Me.WeightingColumn.Name = "WeightingColumn"
        '
        'WeightingPercentColumn
        '
        Me.WeightingPercentColumn.HeaderText = "Weighting %"
        Me.WeightingPercentColumn.Name = "WeightingPercentColumn"
        Me.WeightingPercentColumn.ReadOnly = True
        '
        'OccurrencesColumn
        '
        Me.OccurrencesColumn.HeaderText = "Occurrences"
        Me.OccurrencesColumn.Name = "OccurrencesColumn"
        Me.OccurrencesColumn.ReadOnly = True
        Me.OccurrencesColumn.Width = 95
        '
        'OccurrencesPercentColumn
        '
        Me.OccurrencesPercentColumn.HeaderText = "Occurrences %"
        Me.OccurrencesPercentColumn.Name = "OccurrencesPercentColumn"
        Me.OccurrencesPercentColumn.ReadOnly = True
        Me.OccurrencesPercentColumn.Width = 105
        '
        'randomGenerateButton
        '
        Me.randomGenerateButton.Location = New System.Drawing.Point(133, 110)
        Me.randomGenerateButton.Name = "randomGenerateButton"
        Me.randomGenerateButton.Size = New System.Drawing.Size(75, 23)
        Me.randomGenerateButton.TabIndex = 16
        Me.randomGenerateButton.Text = "&Generate"
        Me.randomGenerateButton.UseVisualStyleBackColor = True
        '
        'randomRefreshButton
        '
        Me.randomRefreshButton.Location = New System.Drawing.Point(133, 81)
        Me.randomRefreshButton.Name = "randomRefreshButton"
        Me.randomRefreshButton.Size = New System.Drawing.Size(75, 23)
        Me.randomRefreshButton.TabIndex = 15
        Me.randomRefreshButton.Text = "&Refresh"
        Me.randomRefreshButton.UseVisualStyleBackColor = True
        '
        'randomDefaultWeightingSpinner
        '
        Me.randomDefaultWeightingSpinner.Enabled = False
        Me.randomDefaultWeightingSpinner.Location = New System.Drawing.Point(126, 55)
        Me.randomDefaultWeightingSpinner.Name = "randomDefaultWeightingSpinner"
        Me.randomDefaultWeightingSpinner.Size = New System.Drawing.Size(82, 20)
        Me.randomDefaultWeightingSpinner.TabIndex = 14
        Me.randomDefaultWeightingSpinner.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'randomDefaultWeightingCheckBox
        '
        Me.randomDefaultWeightingCheckBox.AutoSize = True
        Me.randomDefaultWeightingCheckBox.Location = New System.Drawing.Point(6, 58)
        Me.randomDefaultWeightingCheckBox.Name = "randomDefaultWeightingCheckBox"
        Me.randomDefaultWeightingCheckBox.Size = New System.Drawing.Size(114, 17)
        Me.randomDefaultWeightingCheckBox.TabIndex = 13
        Me.randomDefaultWeightingCheckBox.Text = "Default Weighting:"
        Me.randomDefaultWeightingCheckBox.UseVisualStyleBackColor = True
        '
        'randomMaxValueSpinner
        '
        Me.randomMaxValueSpinner.Location = New System.Drawing.Point(126, 32)
        Me.randomMaxValueSpinner.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.randomMaxValueSpinner.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.randomMaxValueSpinner.Name = "randomMaxValueSpinner"
        Me.randomMaxValueSpinner.Size = New System.Drawing.Size(82, 20)
        Me.randomMaxValueSpinner.TabIndex = 12
        Me.randomMaxValueSpinner.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'randomMaxValueLabel
        '
        Me.randomMaxValueLabel.AutoSize = True
        Me.randomMaxValueLabel.Location = New System.Drawing.Point(22, 32)
        Me.randomMaxValueLabel.Name = "randomMaxValueLabel"
        Me.randomMaxValueLabel.Size = New System.Drawing.Size(60, 13)
        Me.randomMaxValueLabel.TabIndex = 11
        Me.randomMaxValueLabel.Text = "Max Value:"
        '
        'randomMinValueSpinner
        '
        Me.randomMinValueSpinner.Location = New System.Drawing.Point(126, 6)
        Me.randomMinValueSpinner.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.randomMinValueSpinner.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.randomMinValueSpinner.Name = "randomMinValueSpinner"
        Me.randomMinValueSpinner.Size = New System.Drawing.Size(82, 20)
        Me.randomMinValueSpinner.TabIndex = 10
        Me.randomMinValueSpinner.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'randomMinValueCheckBox
        '
        Me.randomMinValueCheckBox.AutoSize = True
        Me.randomMinValueCheckBox.Checked = True
        Me.randomMinValueCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.randomMinValueCheckBox.Location = New System.Drawing.Point(6, 7)
        Me.randomMinValueCheckBox.Name = "randomMinValueCheckBox"
        Me.randomMinValueCheckBox.Size = New System.Drawing.Size(76, 17)
        Me.randomMinValueCheckBox.TabIndex = 9
        Me.randomMinValueCheckBox.Text = "Min Value:"
        Me.randomMinValueCheckBox.UseVisualStyleBackColor = True
        '
        'stringTabPage
        '
        Me.stringTabPage.Controls.Add(Me.stringTabControl)
        Me.stringTabPage.Location = New System.Drawing.Point(4, 22)
        Me.stringTabPage.Name = "stringTabPage"
        Me.stringTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.stringTabPage.Size = New System.Drawing.Size(768, 400)
        Me.stringTabPage.TabIndex = 5
        Me.stringTabPage.Text = "String"
        Me.stringTabPage.UseVisualStyleBackColor = True
        '
        'stringTabControl
        '
        Me.stringTabControl.Controls.Add(Me.stringSubstringTabPage)
        Me.stringTabControl.Controls.Add(Me.stringOtherTabPage)
        Me.stringTabControl.Location = New System.Drawing.Point(6, 6)
        Me.stringTabControl.Name = "stringTabControl"
        Me.stringTabControl.SelectedIndex = 0
        Me.stringTabControl.Size = New System.Drawing.Size(756, 391)
        Me.stringTabControl.TabIndex = 1
        '
        'stringSubstringTabPage
        '
        Me.stringSubstringTabPage.Controls.Add(Me.stringSubstringOutputListBox)
        Me.stringSubstringTabPage.Controls.Add(Me.stringSubstringsByCountButton)
        Me.stringSubstringTabPage.Controls.Add(Me.stringSubstringSourceTextBox)
        Me.stringSubstringTabPage.Controls.Add(Me.stringSubstringByLengthButton)
        Me.stringSubstringTabPage.Controls.Add(Me.stringSubstringLengthSpinner)
        Me.stringSubstringTabPage.Controls.Add(Me.stringSubstringCountSpinner)
        Me.stringSubstringTabPage.Location = New System.Drawing.Point(4, 22)
        Me.stringSubstringTabPage.Name = "stringSubstringTabPage"
        Me.stringSubstringTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.stringSubstringTabPage.Size = New System.Drawing.Size(748, 365)
        Me.stringSubstringTabPage.TabIndex = 0
        Me.stringSubstringTabPage.Text = "Substring"
        Me.stringSubstringTabPage.UseVisualStyleBackColor = True
        '
        'stringSubstringOutputListBox
        '
        Me.stringSubstringOutputListBox.FormattingEnabled = True
        Me.stringSubstringOutputListBox.Location = New System.Drawing.Point(248, 6)
        Me.stringSubstringOutputListBox.Name = "stringSubstringOutputListBox"
        Me.stringSubstringOutputListBox.Size = New System.Drawing.Size(305, 264)
        Me.stringSubstringOutputListBox.TabIndex = 11
        '
        'stringSubstringsByCountButton
        '
        Me.stringSubstringsByCountButton.Location = New System.Drawing.Point(132, 55)
        Me.stringSubstringsByCountButton.Name = "stringSubstringsByCountButton"
        Me.stringSubstringsByCountButton.Size = New System.Drawing.Size(110, 23)
        Me.stringSubstringsByCountButton.TabIndex = 10
        Me.stringSubstringsByCountButton.Text = "SubstringsByCount"
        Me.stringSubstringsByCountButton.UseVisualStyleBackColor = True
        '
        'stringSubstringSourceTextBox
        '
        Me.stringSubstringSourceTextBox.Location = New System.Drawing.Point(6, 6)
        Me.stringSubstringSourceTextBox.Name = "stringSubstringSourceTextBox"
        Me.stringSubstringSourceTextBox.Size = New System.Drawing.Size(236, 20)
        Me.stringSubstringSourceTextBox.TabIndex = 6
        '
        'stringSubstringByLengthButton
        '
        Me.stringSubstringByLengthButton.Location = New System.Drawing.Point(132, 29)
        Me.stringSubstringByLengthButton.Name = "stringSubstringByLengthButton"
        Me.stringSubstringByLengthButton.Size = New System.Drawing.Size(110, 23)
        Me.stringSubstringByLengthButton.TabIndex = 9
        Me.stringSubstringByLengthButton.Text = "SubstringsByLength"
        Me.stringSubstringByLengthButton.UseVisualStyleBackColor = True
        '
        'stringSubstringLengthSpinner
        '
        Me.stringSubstringLengthSpinner.Location = New System.Drawing.Point(6, 32)
        Me.stringSubstringLengthSpinner.Name = "stringSubstringLengthSpinner"
        Me.stringSubstringLengthSpinner.Size = New System.Drawing.Size(120, 20)
        Me.stringSubstringLengthSpinner.TabIndex = 7
        '
        'stringSubstringCountSpinner
        '
        Me.stringSubstringCountSpinner.Location = New System.Drawing.Point(6, 58)
        Me.stringSubstringCountSpinner.Name = "stringSubstringCountSpinner"
        Me.stringSubstringCountSpinner.Size = New System.Drawing.Size(120, 20)
        Me.stringSubstringCountSpinner.TabIndex = 8
        '
        'stringOtherTabPage
        '
        Me.stringOtherTabPage.Controls.Add(Me.stringTitleCaseGroupBox)
        Me.stringOtherTabPage.Location = New System.Drawing.Point(4, 22)
        Me.stringOtherTabPage.Name = "stringOtherTabPage"
        Me.stringOtherTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.stringOtherTabPage.Size = New System.Drawing.Size(748, 365)
        Me.stringOtherTabPage.TabIndex = 1
        Me.stringOtherTabPage.Text = "Other"
        Me.stringOtherTabPage.UseVisualStyleBackColor = True
        '
        'stringTitleCaseGroupBox
        '
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseOutputTextBox)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseInvariantButton)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseSelectedButton)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseCurrentButton)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseAcronymsCheckBox)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseCultureComboBox)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseCultureLabel)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseInputTextBox)
        Me.stringTitleCaseGroupBox.Controls.Add(Me.stringTitleCaseInputLabel)
        Me.stringTitleCaseGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.stringTitleCaseGroupBox.Name = "stringTitleCaseGroupBox"
        Me.stringTitleCaseGroupBox.Size = New System.Drawing.Size(366, 127)
        Me.stringTitleCaseGroupBox.TabIndex = 1
        Me.stringTitleCaseGroupBox.TabStop = False
        Me.stringTitleCaseGroupBox.Text = "Title Case"
        '
        'stringTitleCaseOutputTextBox
        '
        Me.stringTitleCaseOutputTextBox.Location = New System.Drawing.Point(6, 101)
        Me.stringTitleCaseOutputTextBox.Name = "stringTitleCaseOutputTextBox"
        Me.stringTitleCaseOutputTextBox.ReadOnly = True
        Me.stringTitleCaseOutputTextBox.Size = New System.Drawing.Size(354, 20)
        Me.stringTitleCaseOutputTextBox.TabIndex = 5
        '
        'stringTitleCaseInvariantButton
        '
        Me.stringTitleCaseInvariantButton.Location = New System.Drawing.Point(285, 72)
        Me.stringTitleCaseInvariantButton.Name = "stringTitleCaseInvariantButton"
        Me.stringTitleCaseInvariantButton.Size = New System.Drawing.Size(75, 23)
        Me.stringTitleCaseInvariantButton.TabIndex = 7
        Me.stringTitleCaseInvariantButton.Text = "Invariant"
        Me.ToolTip1.SetToolTip(Me.stringTitleCaseInvariantButton, "Convert using Invariant culture")
        Me.stringTitleCaseInvariantButton.UseVisualStyleBackColor = True
        '
        'stringTitleCaseSelectedButton
        '
        Me.stringTitleCaseSelectedButton.Location = New System.Drawing.Point(204, 72)
        Me.stringTitleCaseSelectedButton.Name = "stringTitleCaseSelectedButton"
        Me.stringTitleCaseSelectedButton.Size = New System.Drawing.Size(75, 23)
        Me.stringTitleCaseSelectedButton.TabIndex = 6
        Me.stringTitleCaseSelectedButton.Text = "Selected"
        Me.ToolTip1.SetToolTip(Me.stringTitleCaseSelectedButton, "Convert using selected culture")
        Me.stringTitleCaseSelectedButton.UseVisualStyleBackColor = True
        '
        'stringTitleCaseCurrentButton
        '
        Me.stringTitleCaseCurrentButton.Location = New System.Drawing.Point(123, 72)
        Me.stringTitleCaseCurrentButton.Name = "stringTitleCaseCurrentButton"
        Me.stringTitleCaseCurrentButton.Size = New System.Drawing.Size(75, 23)
        Me.stringTitleCaseCurrentButton.TabIndex = 4
        Me.stringTitleCaseCurrentButton.Text = "Current"
        Me.ToolTip1.SetToolTip(Me.stringTitleCaseCurrentButton, "Convert using current culture")
        Me.stringTitleCaseCurrentButton.UseVisualStyleBackColor = True
        '
        'stringTitleCaseAcronymsCheckBox
        '
        Me.stringTitleCaseAcronymsCheckBox.AutoSize = True
        Me.stringTitleCaseAcronymsCheckBox.Location = New System.Drawing.Point(6, 76)
        Me.stringTitleCaseAcronymsCheckBox.Name = "stringTitleCaseAcronymsCheckBox"
        Me.stringTitleCaseAcronymsCheckBox.Size = New System.Drawing.Size(111, 17)
        Me.stringTitleCaseAcronymsCheckBox.TabIndex = 8
        Me.stringTitleCaseAcronymsCheckBox.Text = "Convert acronyms"
        Me.ToolTip1.SetToolTip(Me.stringTitleCaseAcronymsCheckBox, "Convert words in all upper-case, which are usually considered acronyms and ignore" &
        "d")
        Me.stringTitleCaseAcronymsCheckBox.UseVisualStyleBackColor = True
        '
        'stringTitleCaseCultureComboBox
        '
        Me.stringTitleCaseCultureComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.stringTitleCaseCultureComboBox.FormattingEnabled = True
        Me.stringTitleCaseCultureComboBox.Location = New System.Drawing.Point(55, 45)
        Me.stringTitleCaseCultureComboBox.Name = "stringTitleCaseCultureComboBox"
        Me.stringTitleCaseCultureComboBox.Size = New System.Drawing.Size(305, 21)
        Me.stringTitleCaseCultureComboBox.TabIndex = 3
        '
        'stringTitleCaseCultureLabel
        '
        Me.stringTitleCaseCultureLabel.AutoSize = True
        Me.stringTitleCaseCultureLabel.Location = New System.Drawing.Point(6, 48)
        Me.stringTitleCaseCultureLabel.Name = "stringTitleCaseCultureLabel"
        Me.stringTitleCaseCultureLabel.Size = New System.Drawing.Size(43, 13)
        Me.stringTitleCaseCultureLabel.TabIndex = 2
        Me.stringTitleCaseCultureLabel.Text = "Culture:"
        '
        'stringTitleCaseInputTextBox
        '
        Me.stringTitleCaseInputTextBox.Location = New System.Drawing.Point(55, 19)
        Me.stringTitleCaseInputTextBox.Name = "stringTitleCaseInputTextBox"
        Me.stringTitleCaseInputTextBox.Size = New System.Drawing.Size(305, 20)
        Me.stringTitleCaseInputTextBox.TabIndex = 1
        '
        'stringTitleCaseInputLabel
        '
        Me.stringTitleCaseInputLabel.AutoSize = True
        Me.stringTitleCaseInputLabel.Location = New System.Drawing.Point(6, 22)
        Me.stringTitleCaseInputLabel.Name = "stringTitleCaseInputLabel"
        Me.stringTitleCaseInputLabel.Size = New System.Drawing.Size(34, 13)
        Me.stringTitleCaseInputLabel.TabIndex = 0
        Me.stringTitleCaseInputLabel.Text = "Input:"
        '
        'enumerableRandomizeSortButton
        '
        Me.enumerableRandomizeSortButton.Location = New System.Drawing.Point(177, 218)
        Me.enumerableRandomizeSortButton.Name = "enumerableRandomizeSortButton"
        Me.enumerableRandomizeSortButton.Size = New System.Drawing.Size(75, 23)
        Me.enumerableRandomizeSortButton.TabIndex = 8
        Me.enumerableRandomizeSortButton.Text = "Sort"
        Me.enumerableRandomizeSortButton.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.mainTabControl)
        Me.Name = "Form1"
        Me.Text = "TestBed - VB"
        Me.mainTabControl.ResumeLayout(False)
        Me.dateTimeTabPage.ResumeLayout(False)
        Me.dateTimeAddWeekDaysGroupBox.ResumeLayout(False)
        Me.dateTimeAddWeekDaysGroupBox.PerformLayout()
        CType(Me.dateTimeAddWeekDaysSecondsSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateTimeAddWeekDaysMinutesSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateTimeAddWeekDaysHoursSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateTimeAddWeekDaysDaysSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dateTimeIsWeekDayGroupBox.ResumeLayout(False)
        Me.dateTimeIsWeekDayGroupBox.PerformLayout()
        Me.enumerableTabPage.ResumeLayout(False)
        Me.enumerableRandomizeGroupBox.ResumeLayout(False)
        Me.enumerableRandomizeGroupBox.PerformLayout()
        Me.imageTabPage.ResumeLayout(False)
        CType(Me.imageDestinationPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageSourcePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.randomTabPage.ResumeLayout(False)
        Me.randomTabPage.PerformLayout()
        CType(Me.randomDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.randomDefaultWeightingSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.randomMaxValueSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.randomMinValueSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stringTabPage.ResumeLayout(False)
        Me.stringTabControl.ResumeLayout(False)
        Me.stringSubstringTabPage.ResumeLayout(False)
        Me.stringSubstringTabPage.PerformLayout()
        CType(Me.stringSubstringLengthSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stringSubstringCountSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stringOtherTabPage.ResumeLayout(False)
        Me.stringTitleCaseGroupBox.ResumeLayout(False)
        Me.stringTitleCaseGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents mainTabControl As TabControl
    Friend WithEvents dataTabPage As TabPage
    Friend WithEvents dateTimeTabPage As TabPage
    Friend WithEvents enumerableTabPage As TabPage
    Friend WithEvents enumerableRandomizeRandomizeButton As Button
    Friend WithEvents enumerableRandomizeItemsListBox As ListBox
    Friend WithEvents imageTabPage As TabPage
    Friend WithEvents randomTabPage As TabPage
    Friend WithEvents stringTabPage As TabPage
    Friend WithEvents imageDestinationPictureBox As PictureBox
    Friend WithEvents imageCopyButton As Button
    Friend WithEvents imageLoadButton As Button
    Friend WithEvents imageSourcePictureBox As PictureBox
    Friend WithEvents imageCopyJpegButton As Button
    Friend WithEvents imageCopyBitmapButton As Button
    Friend WithEvents dateTimeIsWeekDayGroupBox As GroupBox
    Friend WithEvents dateTimeIsWeekDayDatePicker As DateTimePicker
    Friend WithEvents dateTimeIsWeekDayCheckBox As CheckBox
    Friend WithEvents dateTimeAddWeekDaysGroupBox As GroupBox
    Friend WithEvents dateTimeAddWeekDaysFinalDatePicker As DateTimePicker
    Friend WithEvents dateTimeAddWeekDaysFinalDateLabel As Label
    Friend WithEvents dateTimeAddWeekDaysTotalDaysValueLabel As Label
    Friend WithEvents dateTimeAddWeekDaysTotalDaysLabel As Label
    Friend WithEvents dateTimeAddWeekDaysSecondsSpinner As NumericUpDown
    Friend WithEvents dateTimeAddWeekDaysSecondsLabel As Label
    Friend WithEvents dateTimeAddWeekDaysMinutesSpinner As NumericUpDown
    Friend WithEvents dateTimeAddWeekDaysMinutesLabel As Label
    Friend WithEvents dateTimeAddWeekDaysHoursSpinner As NumericUpDown
    Friend WithEvents dateTimeAddWeekDaysHoursLabel As Label
    Friend WithEvents dateTimeAddWeekDaysDaysSpinner As NumericUpDown
    Friend WithEvents dateTimeAddWeekDaysDaysLabel As Label
    Friend WithEvents dateTimeAddWeekDaysInitialDatePicker As DateTimePicker
    Friend WithEvents dateTimeAddWeekDaysInitialDateLabel As Label
    Friend WithEvents numericsTabPage As TabPage
    Private WithEvents stringSubstringOutputListBox As ListBox
    Private WithEvents stringSubstringsByCountButton As Button
    Private WithEvents stringSubstringByLengthButton As Button
    Private WithEvents stringSubstringCountSpinner As NumericUpDown
    Private WithEvents stringSubstringLengthSpinner As NumericUpDown
    Private WithEvents stringSubstringSourceTextBox As TextBox
    Friend WithEvents stringTabControl As TabControl
    Friend WithEvents stringSubstringTabPage As TabPage
    Friend WithEvents stringOtherTabPage As TabPage
    Private WithEvents stringTitleCaseGroupBox As GroupBox
    Private WithEvents stringTitleCaseOutputTextBox As TextBox
    Private WithEvents stringTitleCaseInvariantButton As Button
    Private WithEvents stringTitleCaseSelectedButton As Button
    Private WithEvents stringTitleCaseCurrentButton As Button
    Private WithEvents stringTitleCaseAcronymsCheckBox As CheckBox
    Private WithEvents stringTitleCaseCultureComboBox As ComboBox
    Private WithEvents stringTitleCaseCultureLabel As Label
    Private WithEvents stringTitleCaseInputTextBox As TextBox
    Private WithEvents stringTitleCaseInputLabel As Label
    Friend WithEvents ToolTip1 As ToolTip
    Private WithEvents randomDataGridView As DataGridView
    Private WithEvents ValueColumn As DataGridViewTextBoxColumn
    Private WithEvents WeightingColumn As DataGridViewTextBoxColumn
    Private WithEvents WeightingPercentColumn As DataGridViewTextBoxColumn
    Private WithEvents OccurrencesColumn As DataGridViewTextBoxColumn
    Private WithEvents OccurrencesPercentColumn As DataGridViewTextBoxColumn
    Private WithEvents randomGenerateButton As Button
    Private WithEvents randomRefreshButton As Button
    Private WithEvents randomDefaultWeightingSpinner As NumericUpDown
    Private WithEvents randomDefaultWeightingCheckBox As CheckBox
    Private WithEvents randomMaxValueSpinner As NumericUpDown
    Private WithEvents randomMaxValueLabel As Label
    Private WithEvents randomMinValueSpinner As NumericUpDown
    Private WithEvents randomMinValueCheckBox As CheckBox
    Friend WithEvents enumerableRandomizeGroupBox As GroupBox
    Friend WithEvents enumerableRandomizeMoveDownButton As Button
    Friend WithEvents enumerableRandomizeMoveUpButton As Button
    Friend WithEvents enumerableRandomizeDeleteButton As Button
    Friend WithEvents enumerableRandomizeAddButton As Button
    Friend WithEvents enumerableRandomizeItemTextBox As TextBox
    Friend WithEvents enumerableRandomizeItemsLabel As Label
    Friend WithEvents enumerableRandomizeSortButton As Button
End Class
