<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskManage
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
        Me.components = New System.ComponentModel.Container()
        Me.btnDeleteAttachment = New System.Windows.Forms.Button()
        Me.btnAddAttachment = New System.Windows.Forms.Button()
        Me.cmbTaskCategory = New System.Windows.Forms.ComboBox()
        Me.btnNewTask = New System.Windows.Forms.Button()
        Me.cmdSaveNewTask = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTaskIcon = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTaskDetails = New System.Windows.Forms.TextBox()
        Me.txtTaskTitle = New System.Windows.Forms.TextBox()
        Me.grpRepeat = New System.Windows.Forms.GroupBox()
        Me.chkEnableAlarm = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbRepeatMode = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudRepeatMinute = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudRepeatHour = New System.Windows.Forms.NumericUpDown()
        Me.cmbRepeatMonth = New System.Windows.Forms.ComboBox()
        Me.cmbRepeatWeekday = New System.Windows.Forms.ComboBox()
        Me.cmbRepeatDay = New System.Windows.Forms.ComboBox()
        Me.grpEndDate = New System.Windows.Forms.GroupBox()
        Me.chkRepeatForEver = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudEndYear = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudEndDay = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudEndMonth = New System.Windows.Forms.NumericUpDown()
        Me.grpStartDate = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudStartYear = New System.Windows.Forms.NumericUpDown()
        Me.nudStartDay = New System.Windows.Forms.NumericUpDown()
        Me.nudStartMonth = New System.Windows.Forms.NumericUpDown()
        Me.lstTaskAtachment = New System.Windows.Forms.ListBox()
        Me.ContextMenuAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuItemAddRunFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemAddRunFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemAddRunUrl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemSystemShutDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemSystemRestart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemSystemStandby = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemSystemLogoff = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemSystemHibernate = New System.Windows.Forms.ToolStripMenuItem()
        Me.livTask = New System.Windows.Forms.ListView()
        Me.clmtaskTitle = New System.Windows.Forms.ColumnHeader()
        Me.clmTaskCategory = New System.Windows.Forms.ColumnHeader()
        Me.clmTaskPeriority = New System.Windows.Forms.ColumnHeader()
        Me.clmStartDate = New System.Windows.Forms.ColumnHeader()
        Me.clmEndDate = New System.Windows.Forms.ColumnHeader()
        Me.clmRepeat = New System.Windows.Forms.ColumnHeader()
        Me.clmRepeatTime = New System.Windows.Forms.ColumnHeader()
        Me.clmAlarm = New System.Windows.Forms.ColumnHeader()
        Me.clmRepeatWeekDay = New System.Windows.Forms.ColumnHeader()
        Me.clmRepeatMonthDay = New System.Windows.Forms.ColumnHeader()
        Me.clmTaskDetails = New System.Windows.Forms.ColumnHeader()
        Me.clmTaskAttachment = New System.Windows.Forms.ColumnHeader()
        Me.btnEditTask = New System.Windows.Forms.Button()
        Me.btnGotoNewTask = New System.Windows.Forms.Button()
        Me.btnDeleteTask = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnGotoCategoryManager = New System.Windows.Forms.Button()
        Me.panelNewTask = New System.Windows.Forms.Panel()
        Me.flowPanleTaskIcons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnGotoTaskList = New System.Windows.Forms.Button()
        Me.panelTaskList = New System.Windows.Forms.Panel()
        Me.panelCategory = New System.Windows.Forms.Panel()
        Me.btnBackFromCategoryManager = New System.Windows.Forms.Button()
        Me.btnCatDelete = New System.Windows.Forms.Button()
        Me.btnCatNew = New System.Windows.Forms.Button()
        Me.btnCatAdd = New System.Windows.Forms.Button()
        Me.txtCatName = New System.Windows.Forms.TextBox()
        Me.lstCatList = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.Panel1.SuspendLayout()
        Me.panelNewTask.SuspendLayout()
        Me.panelTaskList.SuspendLayout()
        Me.panelCategory.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDeleteAttachment
        '
        Me.btnDeleteAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteAttachment.Location = New System.Drawing.Point(599, 277)
        Me.btnDeleteAttachment.Name = "btnDeleteAttachment"
        Me.btnDeleteAttachment.Size = New System.Drawing.Size(30, 30)
        Me.btnDeleteAttachment.TabIndex = 25
        Me.btnDeleteAttachment.Text = "-"
        Me.btnDeleteAttachment.UseVisualStyleBackColor = True
        '
        'btnAddAttachment
        '
        Me.btnAddAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAttachment.Location = New System.Drawing.Point(563, 277)
        Me.btnAddAttachment.Name = "btnAddAttachment"
        Me.btnAddAttachment.Size = New System.Drawing.Size(30, 30)
        Me.btnAddAttachment.TabIndex = 24
        Me.btnAddAttachment.Text = "+"
        Me.btnAddAttachment.UseVisualStyleBackColor = True
        '
        'cmbTaskCategory
        '
        Me.cmbTaskCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTaskCategory.FormattingEnabled = True
        Me.cmbTaskCategory.Location = New System.Drawing.Point(152, 145)
        Me.cmbTaskCategory.Name = "cmbTaskCategory"
        Me.cmbTaskCategory.Size = New System.Drawing.Size(139, 21)
        Me.cmbTaskCategory.TabIndex = 20
        '
        'btnNewTask
        '
        Me.btnNewTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewTask.Location = New System.Drawing.Point(109, 337)
        Me.btnNewTask.Name = "btnNewTask"
        Me.btnNewTask.Size = New System.Drawing.Size(75, 30)
        Me.btnNewTask.TabIndex = 27
        Me.btnNewTask.Text = "جدید"
        Me.btnNewTask.UseVisualStyleBackColor = True
        '
        'cmdSaveNewTask
        '
        Me.cmdSaveNewTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSaveNewTask.Location = New System.Drawing.Point(190, 337)
        Me.cmdSaveNewTask.Name = "cmdSaveNewTask"
        Me.cmdSaveNewTask.Size = New System.Drawing.Size(75, 30)
        Me.cmdSaveNewTask.TabIndex = 26
        Me.cmdSaveNewTask.Text = "ثبت"
        Me.cmdSaveNewTask.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(563, 261)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "پیوستها"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(563, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "توضیحات وظیفه"
        '
        'lblTaskIcon
        '
        Me.lblTaskIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaskIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTaskIcon.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTaskIcon.Location = New System.Drawing.Point(28, 145)
        Me.lblTaskIcon.Name = "lblTaskIcon"
        Me.lblTaskIcon.Size = New System.Drawing.Size(62, 21)
        Me.lblTaskIcon.TabIndex = 9
        Me.lblTaskIcon.Text = "آیکون:"
        Me.lblTaskIcon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(297, 148)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "دسته"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(563, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "عنوان وظیفه"
        '
        'txtTaskDetails
        '
        Me.txtTaskDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaskDetails.Location = New System.Drawing.Point(28, 172)
        Me.txtTaskDetails.Multiline = True
        Me.txtTaskDetails.Name = "txtTaskDetails"
        Me.txtTaskDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaskDetails.Size = New System.Drawing.Size(529, 84)
        Me.txtTaskDetails.TabIndex = 22
        '
        'txtTaskTitle
        '
        Me.txtTaskTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaskTitle.Location = New System.Drawing.Point(350, 145)
        Me.txtTaskTitle.Name = "txtTaskTitle"
        Me.txtTaskTitle.Size = New System.Drawing.Size(207, 21)
        Me.txtTaskTitle.TabIndex = 19
        '
        'grpRepeat
        '
        Me.grpRepeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.grpRepeat.Location = New System.Drawing.Point(28, 8)
        Me.grpRepeat.Name = "grpRepeat"
        Me.grpRepeat.Size = New System.Drawing.Size(382, 131)
        Me.grpRepeat.TabIndex = 11
        Me.grpRepeat.TabStop = False
        Me.grpRepeat.Text = "تکرار وظیفه"
        '
        'chkEnableAlarm
        '
        Me.chkEnableAlarm.AutoSize = True
        Me.chkEnableAlarm.Location = New System.Drawing.Point(152, 39)
        Me.chkEnableAlarm.Name = "chkEnableAlarm"
        Me.chkEnableAlarm.Size = New System.Drawing.Size(106, 17)
        Me.chkEnableAlarm.TabIndex = 18
        Me.chkEnableAlarm.Text = "هشدار فعال باشد"
        Me.chkEnableAlarm.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(87, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "روز و ماه نمایش"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(211, 76)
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
        Me.cmbRepeatMode.Location = New System.Drawing.Point(282, 92)
        Me.cmbRepeatMode.Name = "cmbRepeatMode"
        Me.cmbRepeatMode.Size = New System.Drawing.Size(82, 21)
        Me.cmbRepeatMode.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(296, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "ساعت نمایش"
        '
        'nudRepeatMinute
        '
        Me.nudRepeatMinute.Location = New System.Drawing.Point(328, 38)
        Me.nudRepeatMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudRepeatMinute.Name = "nudRepeatMinute"
        Me.nudRepeatMinute.Size = New System.Drawing.Size(36, 21)
        Me.nudRepeatMinute.TabIndex = 13
        Me.nudRepeatMinute.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(339, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "تکرار"
        '
        'nudRepeatHour
        '
        Me.nudRepeatHour.Location = New System.Drawing.Point(286, 38)
        Me.nudRepeatHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudRepeatHour.Name = "nudRepeatHour"
        Me.nudRepeatHour.Size = New System.Drawing.Size(36, 21)
        Me.nudRepeatHour.TabIndex = 12
        Me.nudRepeatHour.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'cmbRepeatMonth
        '
        Me.cmbRepeatMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeatMonth.FormattingEnabled = True
        Me.cmbRepeatMonth.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbRepeatMonth.Location = New System.Drawing.Point(60, 92)
        Me.cmbRepeatMonth.Name = "cmbRepeatMonth"
        Me.cmbRepeatMonth.Size = New System.Drawing.Size(48, 21)
        Me.cmbRepeatMonth.TabIndex = 17
        '
        'cmbRepeatWeekday
        '
        Me.cmbRepeatWeekday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeatWeekday.FormattingEnabled = True
        Me.cmbRepeatWeekday.Items.AddRange(New Object() {"شنبه", "یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنج شنبه", "آدینه"})
        Me.cmbRepeatWeekday.Location = New System.Drawing.Point(184, 92)
        Me.cmbRepeatWeekday.Name = "cmbRepeatWeekday"
        Me.cmbRepeatWeekday.Size = New System.Drawing.Size(77, 21)
        Me.cmbRepeatWeekday.TabIndex = 15
        '
        'cmbRepeatDay
        '
        Me.cmbRepeatDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeatDay.FormattingEnabled = True
        Me.cmbRepeatDay.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbRepeatDay.Location = New System.Drawing.Point(114, 92)
        Me.cmbRepeatDay.Name = "cmbRepeatDay"
        Me.cmbRepeatDay.Size = New System.Drawing.Size(48, 21)
        Me.cmbRepeatDay.TabIndex = 16
        '
        'grpEndDate
        '
        Me.grpEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpEndDate.Controls.Add(Me.chkRepeatForEver)
        Me.grpEndDate.Controls.Add(Me.Label6)
        Me.grpEndDate.Controls.Add(Me.nudEndYear)
        Me.grpEndDate.Controls.Add(Me.Label5)
        Me.grpEndDate.Controls.Add(Me.nudEndDay)
        Me.grpEndDate.Controls.Add(Me.Label4)
        Me.grpEndDate.Controls.Add(Me.nudEndMonth)
        Me.grpEndDate.Location = New System.Drawing.Point(416, 8)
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
        Me.chkRepeatForEver.Size = New System.Drawing.Size(62, 17)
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
        Me.grpStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpStartDate.Controls.Add(Me.Label3)
        Me.grpStartDate.Controls.Add(Me.Label2)
        Me.grpStartDate.Controls.Add(Me.Label1)
        Me.grpStartDate.Controls.Add(Me.nudStartYear)
        Me.grpStartDate.Controls.Add(Me.nudStartDay)
        Me.grpStartDate.Controls.Add(Me.nudStartMonth)
        Me.grpStartDate.Location = New System.Drawing.Point(530, 8)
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
        Me.lstTaskAtachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTaskAtachment.ContextMenuStrip = Me.ContextMenuAttachment
        Me.lstTaskAtachment.Location = New System.Drawing.Point(28, 262)
        Me.lstTaskAtachment.Name = "lstTaskAtachment"
        Me.lstTaskAtachment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstTaskAtachment.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstTaskAtachment.Size = New System.Drawing.Size(529, 69)
        Me.lstTaskAtachment.TabIndex = 23
        '
        'ContextMenuAttachment
        '
        Me.ContextMenuAttachment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuItemAddRunFile, Me.ContextMenuItemAddRunFolder, Me.ContextMenuItemAddRunUrl, Me.ContextMenuItemSystem})
        Me.ContextMenuAttachment.Name = "ContextMenuAttachment"
        Me.ContextMenuAttachment.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuAttachment.Size = New System.Drawing.Size(171, 92)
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
        'ContextMenuItemSystem
        '
        Me.ContextMenuItemSystem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuItemSystemShutDown, Me.ContextMenuItemSystemRestart, Me.ContextMenuItemSystemStandby, Me.ContextMenuItemSystemLogoff, Me.ContextMenuItemSystemHibernate})
        Me.ContextMenuItemSystem.Name = "ContextMenuItemSystem"
        Me.ContextMenuItemSystem.Size = New System.Drawing.Size(170, 22)
        Me.ContextMenuItemSystem.Text = "سیستم"
        '
        'ContextMenuItemSystemShutDown
        '
        Me.ContextMenuItemSystemShutDown.Name = "ContextMenuItemSystemShutDown"
        Me.ContextMenuItemSystemShutDown.Size = New System.Drawing.Size(129, 22)
        Me.ContextMenuItemSystemShutDown.Text = "ShutDown"
        '
        'ContextMenuItemSystemRestart
        '
        Me.ContextMenuItemSystemRestart.Name = "ContextMenuItemSystemRestart"
        Me.ContextMenuItemSystemRestart.Size = New System.Drawing.Size(129, 22)
        Me.ContextMenuItemSystemRestart.Text = "Restart"
        '
        'ContextMenuItemSystemStandby
        '
        Me.ContextMenuItemSystemStandby.Name = "ContextMenuItemSystemStandby"
        Me.ContextMenuItemSystemStandby.Size = New System.Drawing.Size(129, 22)
        Me.ContextMenuItemSystemStandby.Text = "Standby"
        '
        'ContextMenuItemSystemLogoff
        '
        Me.ContextMenuItemSystemLogoff.Name = "ContextMenuItemSystemLogoff"
        Me.ContextMenuItemSystemLogoff.Size = New System.Drawing.Size(129, 22)
        Me.ContextMenuItemSystemLogoff.Text = "Logoff"
        '
        'ContextMenuItemSystemHibernate
        '
        Me.ContextMenuItemSystemHibernate.Name = "ContextMenuItemSystemHibernate"
        Me.ContextMenuItemSystemHibernate.Size = New System.Drawing.Size(129, 22)
        Me.ContextMenuItemSystemHibernate.Text = "Hibernate"
        '
        'livTask
        '
        Me.livTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmtaskTitle, Me.clmTaskCategory, Me.clmTaskPeriority, Me.clmStartDate, Me.clmEndDate, Me.clmRepeat, Me.clmRepeatTime, Me.clmAlarm, Me.clmRepeatWeekDay, Me.clmRepeatMonthDay, Me.clmTaskDetails, Me.clmTaskAttachment})
        Me.livTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livTask.FullRowSelect = True
        Me.livTask.HideSelection = False
        Me.livTask.Location = New System.Drawing.Point(5, 45)
        Me.livTask.Name = "livTask"
        Me.livTask.RightToLeftLayout = True
        Me.livTask.Size = New System.Drawing.Size(654, 362)
        Me.livTask.TabIndex = 0
        Me.livTask.UseCompatibleStateImageBehavior = False
        Me.livTask.View = System.Windows.Forms.View.Details
        '
        'clmtaskTitle
        '
        Me.clmtaskTitle.Text = "عنوان"
        Me.clmtaskTitle.Width = 200
        '
        'clmTaskCategory
        '
        Me.clmTaskCategory.Text = "دسته"
        Me.clmTaskCategory.Width = 120
        '
        'clmTaskPeriority
        '
        Me.clmTaskPeriority.Text = "آیکون"
        Me.clmTaskPeriority.Width = 80
        '
        'clmStartDate
        '
        Me.clmStartDate.Text = "شروع"
        Me.clmStartDate.Width = 90
        '
        'clmEndDate
        '
        Me.clmEndDate.Text = "پایان"
        Me.clmEndDate.Width = 90
        '
        'clmRepeat
        '
        Me.clmRepeat.Text = "تکرار"
        Me.clmRepeat.Width = 80
        '
        'clmRepeatTime
        '
        Me.clmRepeatTime.Text = "ساعت"
        '
        'clmAlarm
        '
        Me.clmAlarm.Text = "هشدار"
        Me.clmAlarm.Width = 80
        '
        'clmRepeatWeekDay
        '
        Me.clmRepeatWeekDay.Text = "روز هفته"
        Me.clmRepeatWeekDay.Width = 80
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
        'btnEditTask
        '
        Me.btnEditTask.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEditTask.Location = New System.Drawing.Point(499, 5)
        Me.btnEditTask.Name = "btnEditTask"
        Me.btnEditTask.Size = New System.Drawing.Size(75, 30)
        Me.btnEditTask.TabIndex = 2
        Me.btnEditTask.Text = "ویرایش"
        Me.btnEditTask.UseVisualStyleBackColor = True
        '
        'btnGotoNewTask
        '
        Me.btnGotoNewTask.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGotoNewTask.Location = New System.Drawing.Point(574, 5)
        Me.btnGotoNewTask.Name = "btnGotoNewTask"
        Me.btnGotoNewTask.Size = New System.Drawing.Size(75, 30)
        Me.btnGotoNewTask.TabIndex = 1
        Me.btnGotoNewTask.Text = "جدید"
        Me.btnGotoNewTask.UseVisualStyleBackColor = True
        '
        'btnDeleteTask
        '
        Me.btnDeleteTask.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDeleteTask.Location = New System.Drawing.Point(424, 5)
        Me.btnDeleteTask.Name = "btnDeleteTask"
        Me.btnDeleteTask.Size = New System.Drawing.Size(75, 30)
        Me.btnDeleteTask.TabIndex = 3
        Me.btnDeleteTask.Text = "حذف"
        Me.btnDeleteTask.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnGotoCategoryManager)
        Me.Panel1.Controls.Add(Me.btnDeleteTask)
        Me.Panel1.Controls.Add(Me.btnEditTask)
        Me.Panel1.Controls.Add(Me.btnGotoNewTask)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(654, 40)
        Me.Panel1.TabIndex = 29
        '
        'btnGotoCategoryManager
        '
        Me.btnGotoCategoryManager.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGotoCategoryManager.Location = New System.Drawing.Point(349, 5)
        Me.btnGotoCategoryManager.Name = "btnGotoCategoryManager"
        Me.btnGotoCategoryManager.Size = New System.Drawing.Size(75, 30)
        Me.btnGotoCategoryManager.TabIndex = 4
        Me.btnGotoCategoryManager.Text = "دسته ها"
        Me.btnGotoCategoryManager.UseVisualStyleBackColor = True
        '
        'panelNewTask
        '
        Me.panelNewTask.Controls.Add(Me.flowPanleTaskIcons)
        Me.panelNewTask.Controls.Add(Me.btnGotoTaskList)
        Me.panelNewTask.Controls.Add(Me.btnDeleteAttachment)
        Me.panelNewTask.Controls.Add(Me.grpRepeat)
        Me.panelNewTask.Controls.Add(Me.lblTaskIcon)
        Me.panelNewTask.Controls.Add(Me.btnAddAttachment)
        Me.panelNewTask.Controls.Add(Me.Label8)
        Me.panelNewTask.Controls.Add(Me.lstTaskAtachment)
        Me.panelNewTask.Controls.Add(Me.Label14)
        Me.panelNewTask.Controls.Add(Me.Label13)
        Me.panelNewTask.Controls.Add(Me.grpStartDate)
        Me.panelNewTask.Controls.Add(Me.Label7)
        Me.panelNewTask.Controls.Add(Me.cmbTaskCategory)
        Me.panelNewTask.Controls.Add(Me.cmdSaveNewTask)
        Me.panelNewTask.Controls.Add(Me.grpEndDate)
        Me.panelNewTask.Controls.Add(Me.txtTaskDetails)
        Me.panelNewTask.Controls.Add(Me.txtTaskTitle)
        Me.panelNewTask.Controls.Add(Me.btnNewTask)
        Me.panelNewTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelNewTask.Location = New System.Drawing.Point(5, 5)
        Me.panelNewTask.Name = "panelNewTask"
        Me.panelNewTask.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelNewTask.Size = New System.Drawing.Size(664, 412)
        Me.panelNewTask.TabIndex = 30
        Me.panelNewTask.Visible = False
        '
        'flowPanleTaskIcons
        '
        Me.flowPanleTaskIcons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flowPanleTaskIcons.AutoScroll = True
        Me.flowPanleTaskIcons.AutoSize = True
        Me.flowPanleTaskIcons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flowPanleTaskIcons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.flowPanleTaskIcons.Location = New System.Drawing.Point(28, 169)
        Me.flowPanleTaskIcons.MaximumSize = New System.Drawing.Size(200, 150)
        Me.flowPanleTaskIcons.MinimumSize = New System.Drawing.Size(200, 100)
        Me.flowPanleTaskIcons.Name = "flowPanleTaskIcons"
        Me.flowPanleTaskIcons.Size = New System.Drawing.Size(200, 100)
        Me.flowPanleTaskIcons.TabIndex = 29
        Me.flowPanleTaskIcons.Visible = False
        '
        'btnGotoTaskList
        '
        Me.btnGotoTaskList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGotoTaskList.Location = New System.Drawing.Point(28, 337)
        Me.btnGotoTaskList.Name = "btnGotoTaskList"
        Me.btnGotoTaskList.Size = New System.Drawing.Size(75, 30)
        Me.btnGotoTaskList.TabIndex = 28
        Me.btnGotoTaskList.Text = "لیست"
        Me.btnGotoTaskList.UseVisualStyleBackColor = True
        '
        'panelTaskList
        '
        Me.panelTaskList.Controls.Add(Me.livTask)
        Me.panelTaskList.Controls.Add(Me.Panel1)
        Me.panelTaskList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTaskList.Location = New System.Drawing.Point(5, 5)
        Me.panelTaskList.Name = "panelTaskList"
        Me.panelTaskList.Padding = New System.Windows.Forms.Padding(5)
        Me.panelTaskList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelTaskList.Size = New System.Drawing.Size(664, 412)
        Me.panelTaskList.TabIndex = 26
        '
        'panelCategory
        '
        Me.panelCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelCategory.Controls.Add(Me.btnBackFromCategoryManager)
        Me.panelCategory.Controls.Add(Me.btnCatDelete)
        Me.panelCategory.Controls.Add(Me.btnCatNew)
        Me.panelCategory.Controls.Add(Me.btnCatAdd)
        Me.panelCategory.Controls.Add(Me.txtCatName)
        Me.panelCategory.Controls.Add(Me.lstCatList)
        Me.panelCategory.Location = New System.Drawing.Point(5, 5)
        Me.panelCategory.Name = "panelCategory"
        Me.panelCategory.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelCategory.Size = New System.Drawing.Size(664, 411)
        Me.panelCategory.TabIndex = 31
        Me.panelCategory.Visible = False
        '
        'btnBackFromCategoryManager
        '
        Me.btnBackFromCategoryManager.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackFromCategoryManager.Location = New System.Drawing.Point(399, 166)
        Me.btnBackFromCategoryManager.Name = "btnBackFromCategoryManager"
        Me.btnBackFromCategoryManager.Size = New System.Drawing.Size(75, 30)
        Me.btnBackFromCategoryManager.TabIndex = 5
        Me.btnBackFromCategoryManager.Text = "بازگشت"
        Me.btnBackFromCategoryManager.UseVisualStyleBackColor = True
        '
        'btnCatDelete
        '
        Me.btnCatDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCatDelete.Location = New System.Drawing.Point(399, 129)
        Me.btnCatDelete.Name = "btnCatDelete"
        Me.btnCatDelete.Size = New System.Drawing.Size(75, 30)
        Me.btnCatDelete.TabIndex = 4
        Me.btnCatDelete.Text = "حذف"
        Me.btnCatDelete.UseVisualStyleBackColor = True
        '
        'btnCatNew
        '
        Me.btnCatNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCatNew.Location = New System.Drawing.Point(399, 93)
        Me.btnCatNew.Name = "btnCatNew"
        Me.btnCatNew.Size = New System.Drawing.Size(75, 30)
        Me.btnCatNew.TabIndex = 3
        Me.btnCatNew.Text = "جدید"
        Me.btnCatNew.UseVisualStyleBackColor = True
        '
        'btnCatAdd
        '
        Me.btnCatAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCatAdd.Location = New System.Drawing.Point(399, 57)
        Me.btnCatAdd.Name = "btnCatAdd"
        Me.btnCatAdd.Size = New System.Drawing.Size(75, 30)
        Me.btnCatAdd.TabIndex = 2
        Me.btnCatAdd.Text = "ثبت"
        Me.btnCatAdd.UseVisualStyleBackColor = True
        '
        'txtCatName
        '
        Me.txtCatName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCatName.Location = New System.Drawing.Point(480, 30)
        Me.txtCatName.Name = "txtCatName"
        Me.txtCatName.Size = New System.Drawing.Size(156, 21)
        Me.txtCatName.TabIndex = 0
        '
        'lstCatList
        '
        Me.lstCatList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstCatList.FormattingEnabled = True
        Me.lstCatList.Location = New System.Drawing.Point(480, 56)
        Me.lstCatList.Name = "lstCatList"
        Me.lstCatList.Size = New System.Drawing.Size(156, 147)
        Me.lstCatList.Sorted = True
        Me.lstCatList.TabIndex = 1
        '
        'frmTaskManage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(674, 422)
        Me.Controls.Add(Me.panelTaskList)
        Me.Controls.Add(Me.panelNewTask)
        Me.Controls.Add(Me.panelCategory)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.calendaricon
        Me.MinimumSize = New System.Drawing.Size(680, 450)
        Me.Name = "frmTaskManage"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "وظایف و کارها"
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
        Me.Panel1.ResumeLayout(False)
        Me.panelNewTask.ResumeLayout(False)
        Me.panelNewTask.PerformLayout()
        Me.panelTaskList.ResumeLayout(False)
        Me.panelCategory.ResumeLayout(False)
        Me.panelCategory.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents btnNewTask As System.Windows.Forms.Button
    Friend WithEvents btnDeleteTask As System.Windows.Forms.Button
    Friend WithEvents btnGotoNewTask As System.Windows.Forms.Button
    Friend WithEvents btnEditTask As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lstTaskAtachment As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbTaskCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblTaskIcon As System.Windows.Forms.Label
    Friend WithEvents clmTaskCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaskPeriority As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaskAttachment As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnDeleteAttachment As System.Windows.Forms.Button
    Friend WithEvents btnAddAttachment As System.Windows.Forms.Button
    Friend WithEvents ContextMenuItemAddRunFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemAddRunFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemAddRunUrl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemSystemShutDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemSystemRestart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemSystemStandby As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemSystemLogoff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItemSystemHibernate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panelNewTask As System.Windows.Forms.Panel
    Friend WithEvents panelTaskList As System.Windows.Forms.Panel
    Friend WithEvents btnGotoTaskList As System.Windows.Forms.Button
    Friend WithEvents btnGotoCategoryManager As System.Windows.Forms.Button
    Friend WithEvents panelCategory As System.Windows.Forms.Panel
    Friend WithEvents btnCatNew As System.Windows.Forms.Button
    Friend WithEvents btnCatAdd As System.Windows.Forms.Button
    Friend WithEvents txtCatName As System.Windows.Forms.TextBox
    Friend WithEvents lstCatList As System.Windows.Forms.ListBox
    Friend WithEvents btnCatDelete As System.Windows.Forms.Button
    Friend WithEvents btnBackFromCategoryManager As System.Windows.Forms.Button
    Friend WithEvents flowPanleTaskIcons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
