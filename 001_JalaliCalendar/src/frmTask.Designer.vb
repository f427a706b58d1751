<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTask
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTask))
        Me.grpNewTask = New System.Windows.Forms.GroupBox
        Me.btnDeleteAttachment = New System.Windows.Forms.Button
        Me.btnAddAttachment = New System.Windows.Forms.Button
        Me.cmbTaskPeriority = New System.Windows.Forms.ComboBox
        Me.cmbTaskCategory = New System.Windows.Forms.ComboBox
        Me.btnShowAllTask = New System.Windows.Forms.Button
        Me.btnNewTask = New System.Windows.Forms.Button
        Me.cmdSaveNewTask = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTaskDetails = New System.Windows.Forms.TextBox
        Me.txtTaskTitle = New System.Windows.Forms.TextBox
        Me.grpRepeat = New System.Windows.Forms.GroupBox
        Me.chkEnableAlarm = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbRepeatMode = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.nudRepeatMinute = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.nudRepeatHour = New System.Windows.Forms.NumericUpDown
        Me.cmbRepeatMonth = New System.Windows.Forms.ComboBox
        Me.cmbRepeatWeekday = New System.Windows.Forms.ComboBox
        Me.cmbRepeatDay = New System.Windows.Forms.ComboBox
        Me.grpEndDate = New System.Windows.Forms.GroupBox
        Me.chkRepeatForEver = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.nudEndYear = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudEndDay = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudEndMonth = New System.Windows.Forms.NumericUpDown
        Me.grpStartDate = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudStartYear = New System.Windows.Forms.NumericUpDown
        Me.nudStartDay = New System.Windows.Forms.NumericUpDown
        Me.nudStartMonth = New System.Windows.Forms.NumericUpDown
        Me.lstTaskAtachment = New System.Windows.Forms.ListBox
        Me.ContextMenuAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuItemAddRunFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuItemAddRunFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuItemAddRunUrl = New System.Windows.Forms.ToolStripMenuItem
        Me.livTask = New System.Windows.Forms.ListView
        Me.clmtaskTitle = New System.Windows.Forms.ColumnHeader
        Me.clmTaskCategory = New System.Windows.Forms.ColumnHeader
        Me.clmTaskPeriority = New System.Windows.Forms.ColumnHeader
        Me.clmStartDate = New System.Windows.Forms.ColumnHeader
        Me.clmEndDate = New System.Windows.Forms.ColumnHeader
        Me.clmRepeat = New System.Windows.Forms.ColumnHeader
        Me.clmRepeatTime = New System.Windows.Forms.ColumnHeader
        Me.clmAlarm = New System.Windows.Forms.ColumnHeader
        Me.clmRepeatWeekDay = New System.Windows.Forms.ColumnHeader
        Me.clmRepeatMonthDay = New System.Windows.Forms.ColumnHeader
        Me.clmTaskDetails = New System.Windows.Forms.ColumnHeader
        Me.clmTaskAttachment = New System.Windows.Forms.ColumnHeader
        Me.imglstTaskPeriority = New System.Windows.Forms.ImageList(Me.components)
        Me.grpTaskList = New System.Windows.Forms.GroupBox
        Me.btnEditTask = New System.Windows.Forms.Button
        Me.btnGotoNewTask = New System.Windows.Forms.Button
        Me.btnDeleteTask = New System.Windows.Forms.Button
        Me.grpNewTask.SuspendLayout()
        Me.grpRepeat.SuspendLayout()
        CType(Me.nudRepeatMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRepeatHour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEndDate.SuspendLayout()
        CType(Me.nudEndYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEndDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEndMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStartDate.SuspendLayout()
        CType(Me.nudStartYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuAttachment.SuspendLayout()
        Me.grpTaskList.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpNewTask
        '
        Me.grpNewTask.Controls.Add(Me.btnDeleteAttachment)
        Me.grpNewTask.Controls.Add(Me.btnAddAttachment)
        Me.grpNewTask.Controls.Add(Me.cmbTaskPeriority)
        Me.grpNewTask.Controls.Add(Me.cmbTaskCategory)
        Me.grpNewTask.Controls.Add(Me.btnShowAllTask)
        Me.grpNewTask.Controls.Add(Me.btnNewTask)
        Me.grpNewTask.Controls.Add(Me.cmdSaveNewTask)
        Me.grpNewTask.Controls.Add(Me.Label13)
        Me.grpNewTask.Controls.Add(Me.Label8)
        Me.grpNewTask.Controls.Add(Me.Label15)
        Me.grpNewTask.Controls.Add(Me.Label14)
        Me.grpNewTask.Controls.Add(Me.Label7)
        Me.grpNewTask.Controls.Add(Me.txtTaskDetails)
        Me.grpNewTask.Controls.Add(Me.txtTaskTitle)
        Me.grpNewTask.Controls.Add(Me.grpRepeat)
        Me.grpNewTask.Controls.Add(Me.grpEndDate)
        Me.grpNewTask.Controls.Add(Me.grpStartDate)
        Me.grpNewTask.Controls.Add(Me.lstTaskAtachment)
        Me.grpNewTask.Location = New System.Drawing.Point(12, 12)
        Me.grpNewTask.Name = "grpNewTask"
        Me.grpNewTask.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpNewTask.Size = New System.Drawing.Size(582, 327)
        Me.grpNewTask.TabIndex = 1
        Me.grpNewTask.TabStop = False
        Me.grpNewTask.Text = "ثبت و ویرایش وظیفه"
        Me.grpNewTask.Visible = False
        '
        'btnDeleteAttachment
        '
        Me.btnDeleteAttachment.Location = New System.Drawing.Point(532, 268)
        Me.btnDeleteAttachment.Name = "btnDeleteAttachment"
        Me.btnDeleteAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteAttachment.TabIndex = 27
        Me.btnDeleteAttachment.Text = "-"
        Me.btnDeleteAttachment.UseVisualStyleBackColor = True
        '
        'btnAddAttachment
        '
        Me.btnAddAttachment.Location = New System.Drawing.Point(501, 268)
        Me.btnAddAttachment.Name = "btnAddAttachment"
        Me.btnAddAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnAddAttachment.TabIndex = 27
        Me.btnAddAttachment.Text = "+"
        Me.btnAddAttachment.UseVisualStyleBackColor = True
        '
        'cmbTaskPeriority
        '
        Me.cmbTaskPeriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaskPeriority.FormattingEnabled = True
        Me.cmbTaskPeriority.Items.AddRange(New Object() {"بالا", "متوسط", "پایین"})
        Me.cmbTaskPeriority.Location = New System.Drawing.Point(87, 157)
        Me.cmbTaskPeriority.Name = "cmbTaskPeriority"
        Me.cmbTaskPeriority.Size = New System.Drawing.Size(66, 21)
        Me.cmbTaskPeriority.TabIndex = 26
        '
        'cmbTaskCategory
        '
        Me.cmbTaskCategory.FormattingEnabled = True
        Me.cmbTaskCategory.Location = New System.Drawing.Point(201, 157)
        Me.cmbTaskCategory.Name = "cmbTaskCategory"
        Me.cmbTaskCategory.Size = New System.Drawing.Size(66, 21)
        Me.cmbTaskCategory.TabIndex = 26
        '
        'btnShowAllTask
        '
        Me.btnShowAllTask.Location = New System.Drawing.Point(6, 298)
        Me.btnShowAllTask.Name = "btnShowAllTask"
        Me.btnShowAllTask.Size = New System.Drawing.Size(75, 23)
        Me.btnShowAllTask.TabIndex = 24
        Me.btnShowAllTask.Text = "لیست"
        Me.btnShowAllTask.UseVisualStyleBackColor = True
        '
        'btnNewTask
        '
        Me.btnNewTask.Location = New System.Drawing.Point(6, 269)
        Me.btnNewTask.Name = "btnNewTask"
        Me.btnNewTask.Size = New System.Drawing.Size(75, 23)
        Me.btnNewTask.TabIndex = 23
        Me.btnNewTask.Text = "جدید"
        Me.btnNewTask.UseVisualStyleBackColor = True
        '
        'cmdSaveNewTask
        '
        Me.cmdSaveNewTask.Location = New System.Drawing.Point(6, 240)
        Me.cmdSaveNewTask.Name = "cmdSaveNewTask"
        Me.cmdSaveNewTask.Size = New System.Drawing.Size(75, 23)
        Me.cmdSaveNewTask.TabIndex = 22
        Me.cmdSaveNewTask.Text = "ثبت"
        Me.cmdSaveNewTask.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(501, 252)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "پیوستها"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(501, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "توضیحات وظیفه"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(159, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "اولویت"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(273, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "دسته"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(501, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "عنوان وظیفه"
        '
        'txtTaskDetails
        '
        Me.txtTaskDetails.Location = New System.Drawing.Point(87, 184)
        Me.txtTaskDetails.Multiline = True
        Me.txtTaskDetails.Name = "txtTaskDetails"
        Me.txtTaskDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaskDetails.Size = New System.Drawing.Size(408, 63)
        Me.txtTaskDetails.TabIndex = 20
        '
        'txtTaskTitle
        '
        Me.txtTaskTitle.Location = New System.Drawing.Point(312, 157)
        Me.txtTaskTitle.Name = "txtTaskTitle"
        Me.txtTaskTitle.Size = New System.Drawing.Size(183, 21)
        Me.txtTaskTitle.TabIndex = 19
        '
        'grpRepeat
        '
        Me.grpRepeat.Controls.Add(Me.chkEnableAlarm)
        Me.grpRepeat.Controls.Add(Me.Label12)
        Me.grpRepeat.Controls.Add(Me.Label11)
        Me.grpRepeat.Controls.Add(Me.cmbRepeatMode)
        Me.grpRepeat.Controls.Add(Me.Label10)
        Me.grpRepeat.Controls.Add(Me.nudRepeatMinute)
        Me.grpRepeat.Controls.Add(Me.Label9)
        Me.grpRepeat.Controls.Add(Me.nudRepeatHour)
        Me.grpRepeat.Controls.Add(Me.cmbRepeatMonth)
        Me.grpRepeat.Controls.Add(Me.cmbRepeatWeekday)
        Me.grpRepeat.Controls.Add(Me.cmbRepeatDay)
        Me.grpRepeat.Location = New System.Drawing.Point(6, 20)
        Me.grpRepeat.Name = "grpRepeat"
        Me.grpRepeat.Size = New System.Drawing.Size(342, 131)
        Me.grpRepeat.TabIndex = 11
        Me.grpRepeat.TabStop = False
        Me.grpRepeat.Text = "تکرار وظیفه"
        '
        'chkEnableAlarm
        '
        Me.chkEnableAlarm.AutoSize = True
        Me.chkEnableAlarm.Location = New System.Drawing.Point(113, 39)
        Me.chkEnableAlarm.Name = "chkEnableAlarm"
        Me.chkEnableAlarm.Size = New System.Drawing.Size(109, 17)
        Me.chkEnableAlarm.TabIndex = 18
        Me.chkEnableAlarm.Text = "هشدار فعال باشد"
        Me.chkEnableAlarm.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(48, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "روز و ماه نمایش"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(172, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "روز نمایش"
        '
        'cmbRepeatMode
        '
        Me.cmbRepeatMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeatMode.FormattingEnabled = True
        Me.cmbRepeatMode.Items.AddRange(New Object() {"یکبار", "روزانه", "هفتگی", "ماهانه", "سالانه"})
        Me.cmbRepeatMode.Location = New System.Drawing.Point(243, 92)
        Me.cmbRepeatMode.Name = "cmbRepeatMode"
        Me.cmbRepeatMode.Size = New System.Drawing.Size(82, 21)
        Me.cmbRepeatMode.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(257, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "ساعت نمایش"
        '
        'nudRepeatMinute
        '
        Me.nudRepeatMinute.Location = New System.Drawing.Point(289, 38)
        Me.nudRepeatMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudRepeatMinute.Name = "nudRepeatMinute"
        Me.nudRepeatMinute.Size = New System.Drawing.Size(36, 21)
        Me.nudRepeatMinute.TabIndex = 0
        Me.nudRepeatMinute.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(300, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "تکرار"
        '
        'nudRepeatHour
        '
        Me.nudRepeatHour.Location = New System.Drawing.Point(247, 38)
        Me.nudRepeatHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudRepeatHour.Name = "nudRepeatHour"
        Me.nudRepeatHour.Size = New System.Drawing.Size(36, 21)
        Me.nudRepeatHour.TabIndex = 0
        Me.nudRepeatHour.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'cmbRepeatMonth
        '
        Me.cmbRepeatMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeatMonth.FormattingEnabled = True
        Me.cmbRepeatMonth.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbRepeatMonth.Location = New System.Drawing.Point(21, 92)
        Me.cmbRepeatMonth.Name = "cmbRepeatMonth"
        Me.cmbRepeatMonth.Size = New System.Drawing.Size(48, 21)
        Me.cmbRepeatMonth.TabIndex = 17
        '
        'cmbRepeatWeekday
        '
        Me.cmbRepeatWeekday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeatWeekday.FormattingEnabled = True
        Me.cmbRepeatWeekday.Items.AddRange(New Object() {"شنبه", "یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنج شنبه", "جمعه"})
        Me.cmbRepeatWeekday.Location = New System.Drawing.Point(145, 92)
        Me.cmbRepeatWeekday.Name = "cmbRepeatWeekday"
        Me.cmbRepeatWeekday.Size = New System.Drawing.Size(77, 21)
        Me.cmbRepeatWeekday.TabIndex = 15
        '
        'cmbRepeatDay
        '
        Me.cmbRepeatDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeatDay.FormattingEnabled = True
        Me.cmbRepeatDay.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbRepeatDay.Location = New System.Drawing.Point(75, 92)
        Me.cmbRepeatDay.Name = "cmbRepeatDay"
        Me.cmbRepeatDay.Size = New System.Drawing.Size(48, 21)
        Me.cmbRepeatDay.TabIndex = 16
        '
        'grpEndDate
        '
        Me.grpEndDate.Controls.Add(Me.chkRepeatForEver)
        Me.grpEndDate.Controls.Add(Me.Label6)
        Me.grpEndDate.Controls.Add(Me.nudEndYear)
        Me.grpEndDate.Controls.Add(Me.Label5)
        Me.grpEndDate.Controls.Add(Me.nudEndDay)
        Me.grpEndDate.Controls.Add(Me.Label4)
        Me.grpEndDate.Controls.Add(Me.nudEndMonth)
        Me.grpEndDate.Location = New System.Drawing.Point(354, 20)
        Me.grpEndDate.Name = "grpEndDate"
        Me.grpEndDate.Size = New System.Drawing.Size(108, 131)
        Me.grpEndDate.TabIndex = 6
        Me.grpEndDate.TabStop = False
        Me.grpEndDate.Text = "تاریخ پایان"
        '
        'chkRepeatForEver
        '
        Me.chkRepeatForEver.AutoSize = True
        Me.chkRepeatForEver.Location = New System.Drawing.Point(31, 104)
        Me.chkRepeatForEver.Name = "chkRepeatForEver"
        Me.chkRepeatForEver.Size = New System.Drawing.Size(61, 17)
        Me.chkRepeatForEver.TabIndex = 10
        Me.chkRepeatForEver.Text = "نامحدود"
        Me.chkRepeatForEver.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(67, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "سال"
        '
        'nudEndYear
        '
        Me.nudEndYear.Location = New System.Drawing.Point(6, 74)
        Me.nudEndYear.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nudEndYear.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudEndYear.Name = "nudEndYear"
        Me.nudEndYear.Size = New System.Drawing.Size(52, 21)
        Me.nudEndYear.TabIndex = 9
        Me.nudEndYear.Value = New Decimal(New Integer() {1389, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(74, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "ماه"
        '
        'nudEndDay
        '
        Me.nudEndDay.Location = New System.Drawing.Point(6, 20)
        Me.nudEndDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudEndDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudEndDay.Name = "nudEndDay"
        Me.nudEndDay.Size = New System.Drawing.Size(52, 21)
        Me.nudEndDay.TabIndex = 7
        Me.nudEndDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(75, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "روز"
        '
        'nudEndMonth
        '
        Me.nudEndMonth.Location = New System.Drawing.Point(6, 47)
        Me.nudEndMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudEndMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudEndMonth.Name = "nudEndMonth"
        Me.nudEndMonth.Size = New System.Drawing.Size(52, 21)
        Me.nudEndMonth.TabIndex = 8
        Me.nudEndMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'grpStartDate
        '
        Me.grpStartDate.Controls.Add(Me.Label3)
        Me.grpStartDate.Controls.Add(Me.Label2)
        Me.grpStartDate.Controls.Add(Me.Label1)
        Me.grpStartDate.Controls.Add(Me.nudStartYear)
        Me.grpStartDate.Controls.Add(Me.nudStartDay)
        Me.grpStartDate.Controls.Add(Me.nudStartMonth)
        Me.grpStartDate.Location = New System.Drawing.Point(468, 20)
        Me.grpStartDate.Name = "grpStartDate"
        Me.grpStartDate.Size = New System.Drawing.Size(108, 131)
        Me.grpStartDate.TabIndex = 2
        Me.grpStartDate.TabStop = False
        Me.grpStartDate.Text = "تاریخ شروع"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(64, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "سال"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(71, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ماه"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(72, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "روز"
        '
        'nudStartYear
        '
        Me.nudStartYear.Location = New System.Drawing.Point(6, 74)
        Me.nudStartYear.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nudStartYear.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStartYear.Name = "nudStartYear"
        Me.nudStartYear.Size = New System.Drawing.Size(52, 21)
        Me.nudStartYear.TabIndex = 5
        Me.nudStartYear.Value = New Decimal(New Integer() {1389, 0, 0, 0})
        '
        'nudStartDay
        '
        Me.nudStartDay.Location = New System.Drawing.Point(6, 20)
        Me.nudStartDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudStartDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStartDay.Name = "nudStartDay"
        Me.nudStartDay.Size = New System.Drawing.Size(52, 21)
        Me.nudStartDay.TabIndex = 3
        Me.nudStartDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudStartMonth
        '
        Me.nudStartMonth.Location = New System.Drawing.Point(6, 47)
        Me.nudStartMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudStartMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStartMonth.Name = "nudStartMonth"
        Me.nudStartMonth.Size = New System.Drawing.Size(52, 21)
        Me.nudStartMonth.TabIndex = 4
        Me.nudStartMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lstTaskAtachment
        '
        Me.lstTaskAtachment.ContextMenuStrip = Me.ContextMenuAttachment
        Me.lstTaskAtachment.Location = New System.Drawing.Point(87, 253)
        Me.lstTaskAtachment.Name = "lstTaskAtachment"
        Me.lstTaskAtachment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstTaskAtachment.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstTaskAtachment.Size = New System.Drawing.Size(408, 69)
        Me.lstTaskAtachment.TabIndex = 21
        '
        'ContextMenuAttachment
        '
        Me.ContextMenuAttachment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuItemAddRunFile, Me.ContextMenuItemAddRunFolder, Me.ContextMenuItemAddRunUrl})
        Me.ContextMenuAttachment.Name = "ContextMenuAttachment"
        Me.ContextMenuAttachment.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuAttachment.Size = New System.Drawing.Size(171, 70)
        '
        'ContextMenuItemAddRunFile
        '
        Me.ContextMenuItemAddRunFile.Name = "ContextMenuItemAddRunFile"
        Me.ContextMenuItemAddRunFile.Size = New System.Drawing.Size(170, 22)
        Me.ContextMenuItemAddRunFile.Text = "اجرای فایل"
        '
        'ContextMenuItemAddRunFolder
        '
        Me.ContextMenuItemAddRunFolder.Name = "ContextMenuItemAddRunFolder"
        Me.ContextMenuItemAddRunFolder.Size = New System.Drawing.Size(170, 22)
        Me.ContextMenuItemAddRunFolder.Text = "اجرای فولدر"
        '
        'ContextMenuItemAddRunUrl
        '
        Me.ContextMenuItemAddRunUrl.Name = "ContextMenuItemAddRunUrl"
        Me.ContextMenuItemAddRunUrl.Size = New System.Drawing.Size(170, 22)
        Me.ContextMenuItemAddRunUrl.Text = "اجرای آدرس اینترنتی"
        '
        'livTask
        '
        Me.livTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmtaskTitle, Me.clmTaskCategory, Me.clmTaskPeriority, Me.clmStartDate, Me.clmEndDate, Me.clmRepeat, Me.clmRepeatTime, Me.clmAlarm, Me.clmRepeatWeekDay, Me.clmRepeatMonthDay, Me.clmTaskDetails, Me.clmTaskAttachment})
        Me.livTask.FullRowSelect = True
        Me.livTask.HideSelection = False
        Me.livTask.Location = New System.Drawing.Point(6, 20)
        Me.livTask.Name = "livTask"
        Me.livTask.RightToLeftLayout = True
        Me.livTask.Size = New System.Drawing.Size(570, 272)
        Me.livTask.SmallImageList = Me.imglstTaskPeriority
        Me.livTask.TabIndex = 25
        Me.livTask.UseCompatibleStateImageBehavior = False
        Me.livTask.View = System.Windows.Forms.View.Details
        '
        'clmtaskTitle
        '
        Me.clmtaskTitle.Text = "عنوان"
        Me.clmtaskTitle.Width = 100
        '
        'clmTaskCategory
        '
        Me.clmTaskCategory.Text = "دسته"
        Me.clmTaskCategory.Width = 80
        '
        'clmTaskPeriority
        '
        Me.clmTaskPeriority.Text = "اولویت"
        '
        'clmStartDate
        '
        Me.clmStartDate.Text = "شروع"
        Me.clmStartDate.Width = 80
        '
        'clmEndDate
        '
        Me.clmEndDate.Text = "پایان"
        Me.clmEndDate.Width = 80
        '
        'clmRepeat
        '
        Me.clmRepeat.Text = "تکرار"
        '
        'clmRepeatTime
        '
        Me.clmRepeatTime.Text = "ساعت"
        '
        'clmAlarm
        '
        Me.clmAlarm.Text = "هشدار"
        '
        'clmRepeatWeekDay
        '
        Me.clmRepeatWeekDay.Text = "روز هفته"
        '
        'clmRepeatMonthDay
        '
        Me.clmRepeatMonthDay.Text = "روز و ماه"
        '
        'clmTaskDetails
        '
        Me.clmTaskDetails.Text = "توضیحات"
        Me.clmTaskDetails.Width = 80
        '
        'clmTaskAttachment
        '
        Me.clmTaskAttachment.Text = "پیوستها"
        Me.clmTaskAttachment.Width = 80
        '
        'imglstTaskPeriority
        '
        Me.imglstTaskPeriority.ImageStream = CType(resources.GetObject("imglstTaskPeriority.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstTaskPeriority.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstTaskPeriority.Images.SetKeyName(0, "بالا")
        Me.imglstTaskPeriority.Images.SetKeyName(1, "پایین")
        Me.imglstTaskPeriority.Images.SetKeyName(2, "متوسط")
        Me.imglstTaskPeriority.Images.SetKeyName(3, "Category")
        '
        'grpTaskList
        '
        Me.grpTaskList.Controls.Add(Me.btnEditTask)
        Me.grpTaskList.Controls.Add(Me.btnGotoNewTask)
        Me.grpTaskList.Controls.Add(Me.btnDeleteTask)
        Me.grpTaskList.Controls.Add(Me.livTask)
        Me.grpTaskList.Location = New System.Drawing.Point(12, 12)
        Me.grpTaskList.Name = "grpTaskList"
        Me.grpTaskList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpTaskList.Size = New System.Drawing.Size(582, 327)
        Me.grpTaskList.TabIndex = 24
        Me.grpTaskList.TabStop = False
        Me.grpTaskList.Text = "لیست وظایف"
        '
        'btnEditTask
        '
        Me.btnEditTask.Location = New System.Drawing.Point(168, 299)
        Me.btnEditTask.Name = "btnEditTask"
        Me.btnEditTask.Size = New System.Drawing.Size(75, 23)
        Me.btnEditTask.TabIndex = 26
        Me.btnEditTask.Text = "ویرایش"
        Me.btnEditTask.UseVisualStyleBackColor = True
        '
        'btnGotoNewTask
        '
        Me.btnGotoNewTask.Location = New System.Drawing.Point(87, 299)
        Me.btnGotoNewTask.Name = "btnGotoNewTask"
        Me.btnGotoNewTask.Size = New System.Drawing.Size(75, 23)
        Me.btnGotoNewTask.TabIndex = 27
        Me.btnGotoNewTask.Text = "جدید"
        Me.btnGotoNewTask.UseVisualStyleBackColor = True
        '
        'btnDeleteTask
        '
        Me.btnDeleteTask.Location = New System.Drawing.Point(6, 298)
        Me.btnDeleteTask.Name = "btnDeleteTask"
        Me.btnDeleteTask.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteTask.TabIndex = 28
        Me.btnDeleteTask.Text = "حذف"
        Me.btnDeleteTask.UseVisualStyleBackColor = True
        '
        'frmTask
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(606, 351)
        Me.Controls.Add(Me.grpTaskList)
        Me.Controls.Add(Me.grpNewTask)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.CalendarIcon
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTask"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "وظایف و کارها"
        Me.grpNewTask.ResumeLayout(False)
        Me.grpNewTask.PerformLayout()
        Me.grpRepeat.ResumeLayout(False)
        Me.grpRepeat.PerformLayout()
        CType(Me.nudRepeatMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRepeatHour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEndDate.ResumeLayout(False)
        Me.grpEndDate.PerformLayout()
        CType(Me.nudEndYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEndDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEndMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStartDate.ResumeLayout(False)
        Me.grpStartDate.PerformLayout()
        CType(Me.nudStartYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuAttachment.ResumeLayout(False)
        Me.grpTaskList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpNewTask As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSaveNewTask As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTaskDetails As System.Windows.Forms.TextBox
    Friend WithEvents txtTaskTitle As System.Windows.Forms.TextBox
    Friend WithEvents grpRepeat As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbRepeatMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudRepeatMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents nudRepeatHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbRepeatMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRepeatWeekday As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRepeatDay As System.Windows.Forms.ComboBox
    Friend WithEvents grpEndDate As System.Windows.Forms.GroupBox
    Friend WithEvents chkRepeatForEver As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudEndYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudEndDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudEndMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpStartDate As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudStartYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStartDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStartMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents livTask As System.Windows.Forms.ListView
    Friend WithEvents clmStartDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmEndDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmRepeat As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmRepeatTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmRepeatWeekDay As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmRepeatMonthDay As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkEnableAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents clmtaskTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaskDetails As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmAlarm As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpTaskList As System.Windows.Forms.GroupBox
    Friend WithEvents btnNewTask As System.Windows.Forms.Button
    Friend WithEvents btnDeleteTask As System.Windows.Forms.Button
    Friend WithEvents btnGotoNewTask As System.Windows.Forms.Button
    Friend WithEvents btnEditTask As System.Windows.Forms.Button
    Friend WithEvents btnShowAllTask As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lstTaskAtachment As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbTaskPeriority As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTaskCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents clmTaskCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaskPeriority As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaskAttachment As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents imglstTaskPeriority As System.Windows.Forms.ImageList
    Friend WithEvents btnDeleteAttachment As System.Windows.Forms.Button
    Friend WithEvents btnAddAttachment As System.Windows.Forms.Button
    Friend WithEvents ContextMenuItemAddRunFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemAddRunFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemAddRunUrl As System.Windows.Forms.ToolStripMenuItem
End Class
