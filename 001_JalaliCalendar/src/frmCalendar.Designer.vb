Partial Class frmCalendar
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendar))
        Me.CalendarPanel = New System.Windows.Forms.Panel()
        Me.WeekdayNamePanel = New System.Windows.Forms.Panel()
        Me.lblWekkDayName7 = New System.Windows.Forms.Label()
        Me.lblWekkDayName6 = New System.Windows.Forms.Label()
        Me.lblWekkDayName5 = New System.Windows.Forms.Label()
        Me.lblWekkDayName4 = New System.Windows.Forms.Label()
        Me.lblWekkDayName3 = New System.Windows.Forms.Label()
        Me.lblWekkDayName2 = New System.Windows.Forms.Label()
        Me.lblWekkDayName1 = New System.Windows.Forms.Label()
        Me.ToolTipCalendar = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblDateCaptionpanel = New System.Windows.Forms.Label()
        Me.lblNextPage = New System.Windows.Forms.Label()
        Me.lblGotoToday = New System.Windows.Forms.Label()
        Me.lblPerviousPage = New System.Windows.Forms.Label()
        Me.ContextMenuRightClickDay = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuGotoToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGotoDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNewMemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNewTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAllMemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCopyDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyDate15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyEvent = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopyMemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.livEvents = New System.Windows.Forms.ListView()
        Me.clmEvent = New System.Windows.Forms.ColumnHeader()
        Me.panelRight = New System.Windows.Forms.Panel()
        Me.panelGotoDate = New System.Windows.Forms.Panel()
        Me.btnCancelGotoDate = New System.Windows.Forms.Button()
        Me.btnGotoDate = New System.Windows.Forms.Button()
        Me.masktxtGotoDate = New System.Windows.Forms.MaskedTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblGotoDate = New System.Windows.Forms.Label()
        Me.panelMonthsName = New System.Windows.Forms.Panel()
        Me.lblMonth12 = New System.Windows.Forms.Label()
        Me.lblMonth9 = New System.Windows.Forms.Label()
        Me.lblMonth6 = New System.Windows.Forms.Label()
        Me.lblMonth3 = New System.Windows.Forms.Label()
        Me.lblMonth11 = New System.Windows.Forms.Label()
        Me.lblMonth8 = New System.Windows.Forms.Label()
        Me.lblMonth5 = New System.Windows.Forms.Label()
        Me.lblMonth2 = New System.Windows.Forms.Label()
        Me.lblMonth10 = New System.Windows.Forms.Label()
        Me.lblMonth7 = New System.Windows.Forms.Label()
        Me.lblMonth4 = New System.Windows.Forms.Label()
        Me.lblMonth1 = New System.Windows.Forms.Label()
        Me.panelYears = New System.Windows.Forms.Panel()
        Me.lblYear10 = New System.Windows.Forms.Label()
        Me.lblYear9 = New System.Windows.Forms.Label()
        Me.lblYear8 = New System.Windows.Forms.Label()
        Me.lblYear7 = New System.Windows.Forms.Label()
        Me.lblYear6 = New System.Windows.Forms.Label()
        Me.lblYear5 = New System.Windows.Forms.Label()
        Me.lblYear4 = New System.Windows.Forms.Label()
        Me.lblYear3 = New System.Windows.Forms.Label()
        Me.lblYear2 = New System.Windows.Forms.Label()
        Me.lblYear1 = New System.Windows.Forms.Label()
        Me.panelPages = New System.Windows.Forms.Panel()
        Me.lblShowOughat = New System.Windows.Forms.Label()
        Me.lblShowTask = New System.Windows.Forms.Label()
        Me.lblShowMemo = New System.Windows.Forms.Label()
        Me.lblShowEvent = New System.Windows.Forms.Label()
        Me.livOughat = New System.Windows.Forms.ListView()
        Me.clmOughatFajr = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatSunrise = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatZohr = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatAsr = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatSunset = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatMaghrib = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatIsha = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatMidnight = New System.Windows.Forms.ColumnHeader()
        Me.livMemo = New System.Windows.Forms.ListView()
        Me.clmMemoText = New System.Windows.Forms.ColumnHeader()
        Me.panelLeft = New System.Windows.Forms.Panel()
        Me.panelLivContent = New System.Windows.Forms.Panel()
        Me.livTask = New System.Windows.Forms.ListView()
        Me.clmTaskTime = New System.Windows.Forms.ColumnHeader()
        Me.clmTaskTitle = New System.Windows.Forms.ColumnHeader()
        Me.clmTaskDetails = New System.Windows.Forms.ColumnHeader()
        Me.clmOughatImsak = New System.Windows.Forms.ColumnHeader()
        Me.WeekdayNamePanel.SuspendLayout()
        Me.ContextMenuRightClickDay.SuspendLayout()
        Me.panelRight.SuspendLayout()
        Me.panelGotoDate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panelMonthsName.SuspendLayout()
        Me.panelYears.SuspendLayout()
        Me.panelPages.SuspendLayout()
        Me.panelLeft.SuspendLayout()
        Me.panelLivContent.SuspendLayout()
        Me.SuspendLayout()
        '
        'CalendarPanel
        '
        Me.CalendarPanel.BackColor = System.Drawing.SystemColors.Control
        Me.CalendarPanel.BackgroundImage = My.Resources.Resources.RowBackground
        Me.CalendarPanel.Location = New System.Drawing.Point(9, 35)
        Me.CalendarPanel.Name = "CalendarPanel"
        Me.CalendarPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalendarPanel.Size = New System.Drawing.Size(241, 176)
        Me.CalendarPanel.TabIndex = 0
        '
        'WeekdayNamePanel
        '
        Me.WeekdayNamePanel.BackColor = System.Drawing.SystemColors.Control
        Me.WeekdayNamePanel.BackgroundImage = CType(resources.GetObject("WeekdayNamePanel.BackgroundImage"), System.Drawing.Image)
        Me.WeekdayNamePanel.Controls.Add(Me.lblWekkDayName7)
        Me.WeekdayNamePanel.Controls.Add(Me.lblWekkDayName6)
        Me.WeekdayNamePanel.Controls.Add(Me.lblWekkDayName5)
        Me.WeekdayNamePanel.Controls.Add(Me.lblWekkDayName4)
        Me.WeekdayNamePanel.Controls.Add(Me.lblWekkDayName3)
        Me.WeekdayNamePanel.Controls.Add(Me.lblWekkDayName2)
        Me.WeekdayNamePanel.Controls.Add(Me.lblWekkDayName1)
        Me.WeekdayNamePanel.Location = New System.Drawing.Point(250, 35)
        Me.WeekdayNamePanel.Name = "WeekdayNamePanel"
        Me.WeekdayNamePanel.Size = New System.Drawing.Size(64, 176)
        Me.WeekdayNamePanel.TabIndex = 1
        '
        'lblWekkDayName7
        '
        Me.lblWekkDayName7.BackColor = System.Drawing.Color.Transparent
        Me.lblWekkDayName7.ForeColor = System.Drawing.Color.Red
        Me.lblWekkDayName7.Location = New System.Drawing.Point(0, 150)
        Me.lblWekkDayName7.Name = "lblWekkDayName7"
        Me.lblWekkDayName7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblWekkDayName7.Size = New System.Drawing.Size(64, 25)
        Me.lblWekkDayName7.TabIndex = 0
        Me.lblWekkDayName7.Text = "آدینه"
        Me.lblWekkDayName7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWekkDayName6
        '
        Me.lblWekkDayName6.BackColor = System.Drawing.Color.Transparent
        Me.lblWekkDayName6.ForeColor = System.Drawing.Color.Black
        Me.lblWekkDayName6.Location = New System.Drawing.Point(0, 125)
        Me.lblWekkDayName6.Name = "lblWekkDayName6"
        Me.lblWekkDayName6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblWekkDayName6.Size = New System.Drawing.Size(64, 25)
        Me.lblWekkDayName6.TabIndex = 0
        Me.lblWekkDayName6.Text = "پنجشنبه"
        Me.lblWekkDayName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWekkDayName5
        '
        Me.lblWekkDayName5.BackColor = System.Drawing.Color.Transparent
        Me.lblWekkDayName5.ForeColor = System.Drawing.Color.Black
        Me.lblWekkDayName5.Location = New System.Drawing.Point(0, 100)
        Me.lblWekkDayName5.Name = "lblWekkDayName5"
        Me.lblWekkDayName5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblWekkDayName5.Size = New System.Drawing.Size(64, 25)
        Me.lblWekkDayName5.TabIndex = 0
        Me.lblWekkDayName5.Text = "چهارشنبه"
        Me.lblWekkDayName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWekkDayName4
        '
        Me.lblWekkDayName4.BackColor = System.Drawing.Color.Transparent
        Me.lblWekkDayName4.ForeColor = System.Drawing.Color.Black
        Me.lblWekkDayName4.Location = New System.Drawing.Point(0, 75)
        Me.lblWekkDayName4.Name = "lblWekkDayName4"
        Me.lblWekkDayName4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblWekkDayName4.Size = New System.Drawing.Size(64, 25)
        Me.lblWekkDayName4.TabIndex = 0
        Me.lblWekkDayName4.Text = "سه" & ChrW(&H200E) & "شنبه"
        Me.lblWekkDayName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWekkDayName3
        '
        Me.lblWekkDayName3.BackColor = System.Drawing.Color.Transparent
        Me.lblWekkDayName3.ForeColor = System.Drawing.Color.Black
        Me.lblWekkDayName3.Location = New System.Drawing.Point(0, 50)
        Me.lblWekkDayName3.Name = "lblWekkDayName3"
        Me.lblWekkDayName3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblWekkDayName3.Size = New System.Drawing.Size(64, 25)
        Me.lblWekkDayName3.TabIndex = 0
        Me.lblWekkDayName3.Text = "دوشنبه"
        Me.lblWekkDayName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWekkDayName2
        '
        Me.lblWekkDayName2.BackColor = System.Drawing.Color.Transparent
        Me.lblWekkDayName2.ForeColor = System.Drawing.Color.Black
        Me.lblWekkDayName2.Location = New System.Drawing.Point(0, 25)
        Me.lblWekkDayName2.Name = "lblWekkDayName2"
        Me.lblWekkDayName2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblWekkDayName2.Size = New System.Drawing.Size(64, 25)
        Me.lblWekkDayName2.TabIndex = 0
        Me.lblWekkDayName2.Text = "یکشنبه"
        Me.lblWekkDayName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWekkDayName1
        '
        Me.lblWekkDayName1.BackColor = System.Drawing.Color.Transparent
        Me.lblWekkDayName1.ForeColor = System.Drawing.Color.Black
        Me.lblWekkDayName1.Location = New System.Drawing.Point(0, 0)
        Me.lblWekkDayName1.Name = "lblWekkDayName1"
        Me.lblWekkDayName1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblWekkDayName1.Size = New System.Drawing.Size(64, 25)
        Me.lblWekkDayName1.TabIndex = 0
        Me.lblWekkDayName1.Text = "شنبه"
        Me.lblWekkDayName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTipCalendar
        '
        Me.ToolTipCalendar.AutoPopDelay = 10000
        Me.ToolTipCalendar.InitialDelay = 500
        Me.ToolTipCalendar.IsBalloon = True
        Me.ToolTipCalendar.ReshowDelay = 100
        Me.ToolTipCalendar.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipCalendar.ToolTipTitle = "جزئیات روز"
        '
        'lblDateCaptionpanel
        '
        Me.lblDateCaptionpanel.BackColor = System.Drawing.Color.Transparent
        Me.lblDateCaptionpanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateCaptionpanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDateCaptionpanel.Location = New System.Drawing.Point(91, 12)
        Me.lblDateCaptionpanel.Name = "lblDateCaptionpanel"
        Me.lblDateCaptionpanel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDateCaptionpanel.Size = New System.Drawing.Size(141, 20)
        Me.lblDateCaptionpanel.TabIndex = 14
        Me.lblDateCaptionpanel.Text = "MM"
        Me.lblDateCaptionpanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNextPage
        '
        Me.lblNextPage.BackColor = System.Drawing.Color.Transparent
        Me.lblNextPage.Image = My.Resources.Resources.calbutton_nextMonth
        Me.lblNextPage.Location = New System.Drawing.Point(65, 12)
        Me.lblNextPage.Name = "lblNextPage"
        Me.lblNextPage.Size = New System.Drawing.Size(20, 20)
        Me.lblNextPage.TabIndex = 9
        '
        'lblGotoToday
        '
        Me.lblGotoToday.BackColor = System.Drawing.Color.Transparent
        Me.lblGotoToday.Image = My.Resources.Resources.calbutton_today
        Me.lblGotoToday.Location = New System.Drawing.Point(294, 12)
        Me.lblGotoToday.Name = "lblGotoToday"
        Me.lblGotoToday.Size = New System.Drawing.Size(20, 20)
        Me.lblGotoToday.TabIndex = 11
        '
        'lblPerviousPage
        '
        Me.lblPerviousPage.BackColor = System.Drawing.Color.Transparent
        Me.lblPerviousPage.Image = My.Resources.Resources.calbutton_prevMonth
        Me.lblPerviousPage.Location = New System.Drawing.Point(238, 12)
        Me.lblPerviousPage.Name = "lblPerviousPage"
        Me.lblPerviousPage.Size = New System.Drawing.Size(20, 20)
        Me.lblPerviousPage.TabIndex = 10
        '
        'ContextMenuRightClickDay
        '
        Me.ContextMenuRightClickDay.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGotoToday, Me.menuGotoDate, Me.MenuNewMemo, Me.MenuNewTask, Me.MenuAllMemo, Me.ToolStripSeparator1, Me.MenuCopyDate, Me.MenuCopyEvent, Me.MenuCopyMemo})
        Me.ContextMenuRightClickDay.Name = "ContextMenuRightClickDay"
        Me.ContextMenuRightClickDay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuRightClickDay.Size = New System.Drawing.Size(142, 186)
        '
        'MenuGotoToday
        '
        Me.MenuGotoToday.Name = "MenuGotoToday"
        Me.MenuGotoToday.Size = New System.Drawing.Size(141, 22)
        Me.MenuGotoToday.Text = "امروز"
        '
        'menuGotoDate
        '
        Me.menuGotoDate.Name = "menuGotoDate"
        Me.menuGotoDate.Size = New System.Drawing.Size(141, 22)
        Me.menuGotoDate.Text = "برو به تاریخ"
        '
        'MenuNewMemo
        '
        Me.MenuNewMemo.Name = "MenuNewMemo"
        Me.MenuNewMemo.Size = New System.Drawing.Size(141, 22)
        Me.MenuNewMemo.Text = "یادداشت"
        '
        'MenuNewTask
        '
        Me.MenuNewTask.Name = "MenuNewTask"
        Me.MenuNewTask.Size = New System.Drawing.Size(141, 22)
        Me.MenuNewTask.Text = "وظیفه جدید"
        '
        'MenuAllMemo
        '
        Me.MenuAllMemo.Name = "MenuAllMemo"
        Me.MenuAllMemo.Size = New System.Drawing.Size(141, 22)
        Me.MenuAllMemo.Text = "همه یادداشتها"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(138, 6)
        '
        'MenuCopyDate
        '
        Me.MenuCopyDate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCopyDate1, Me.MenuCopyDate2, Me.MenuCopyDate3, Me.MenuCopyDate4, Me.MenuCopyDate5, Me.MenuCopyDate6, Me.MenuCopyDate7, Me.MenuCopyDate8, Me.MenuCopyDate9, Me.MenuCopyDate10, Me.MenuCopyDate11, Me.MenuCopyDate12, Me.MenuCopyDate13, Me.MenuCopyDate14, Me.MenuCopyDate15})
        Me.MenuCopyDate.Name = "MenuCopyDate"
        Me.MenuCopyDate.Size = New System.Drawing.Size(141, 22)
        Me.MenuCopyDate.Text = "کپی تاریخ"
        '
        'MenuCopyDate1
        '
        Me.MenuCopyDate1.Name = "MenuCopyDate1"
        Me.MenuCopyDate1.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate1.Text = "1"
        '
        'MenuCopyDate2
        '
        Me.MenuCopyDate2.Name = "MenuCopyDate2"
        Me.MenuCopyDate2.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate2.Text = "2"
        '
        'MenuCopyDate3
        '
        Me.MenuCopyDate3.Name = "MenuCopyDate3"
        Me.MenuCopyDate3.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate3.Text = "3"
        '
        'MenuCopyDate4
        '
        Me.MenuCopyDate4.Name = "MenuCopyDate4"
        Me.MenuCopyDate4.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate4.Text = "4"
        '
        'MenuCopyDate5
        '
        Me.MenuCopyDate5.Name = "MenuCopyDate5"
        Me.MenuCopyDate5.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate5.Text = "5"
        '
        'MenuCopyDate6
        '
        Me.MenuCopyDate6.Name = "MenuCopyDate6"
        Me.MenuCopyDate6.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate6.Text = "6"
        '
        'MenuCopyDate7
        '
        Me.MenuCopyDate7.Name = "MenuCopyDate7"
        Me.MenuCopyDate7.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate7.Text = "7"
        '
        'MenuCopyDate8
        '
        Me.MenuCopyDate8.Name = "MenuCopyDate8"
        Me.MenuCopyDate8.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate8.Text = "8"
        '
        'MenuCopyDate9
        '
        Me.MenuCopyDate9.Name = "MenuCopyDate9"
        Me.MenuCopyDate9.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate9.Text = "9"
        '
        'MenuCopyDate10
        '
        Me.MenuCopyDate10.Name = "MenuCopyDate10"
        Me.MenuCopyDate10.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate10.Text = "10"
        '
        'MenuCopyDate11
        '
        Me.MenuCopyDate11.Name = "MenuCopyDate11"
        Me.MenuCopyDate11.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate11.Text = "11"
        '
        'MenuCopyDate12
        '
        Me.MenuCopyDate12.Name = "MenuCopyDate12"
        Me.MenuCopyDate12.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate12.Text = "12"
        '
        'MenuCopyDate13
        '
        Me.MenuCopyDate13.Name = "MenuCopyDate13"
        Me.MenuCopyDate13.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate13.Text = "13"
        '
        'MenuCopyDate14
        '
        Me.MenuCopyDate14.Name = "MenuCopyDate14"
        Me.MenuCopyDate14.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate14.Text = "14"
        '
        'MenuCopyDate15
        '
        Me.MenuCopyDate15.Name = "MenuCopyDate15"
        Me.MenuCopyDate15.Size = New System.Drawing.Size(86, 22)
        Me.MenuCopyDate15.Text = "15"
        '
        'MenuCopyEvent
        '
        Me.MenuCopyEvent.Name = "MenuCopyEvent"
        Me.MenuCopyEvent.Size = New System.Drawing.Size(141, 22)
        Me.MenuCopyEvent.Text = "کپی رویداد"
        '
        'MenuCopyMemo
        '
        Me.MenuCopyMemo.Name = "MenuCopyMemo"
        Me.MenuCopyMemo.Size = New System.Drawing.Size(141, 22)
        Me.MenuCopyMemo.Text = "کپی یادداشت"
        '
        'livEvents
        '
        Me.livEvents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmEvent})
        Me.livEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livEvents.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livEvents.HideSelection = False
        Me.livEvents.Location = New System.Drawing.Point(5, 5)
        Me.livEvents.MultiSelect = False
        Me.livEvents.Name = "livEvents"
        Me.livEvents.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.livEvents.RightToLeftLayout = True
        Me.livEvents.ShowItemToolTips = True
        Me.livEvents.Size = New System.Drawing.Size(441, 549)
        Me.livEvents.TabIndex = 15
        Me.livEvents.UseCompatibleStateImageBehavior = False
        Me.livEvents.View = System.Windows.Forms.View.Details
        '
        'clmEvent
        '
        Me.clmEvent.Text = "رویداد"
        Me.clmEvent.Width = 377
        '
        'panelRight
        '
        Me.panelRight.Controls.Add(Me.panelGotoDate)
        Me.panelRight.Controls.Add(Me.Panel1)
        Me.panelRight.Controls.Add(Me.panelPages)
        Me.panelRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelRight.Location = New System.Drawing.Point(456, 5)
        Me.panelRight.Name = "panelRight"
        Me.panelRight.Size = New System.Drawing.Size(331, 559)
        Me.panelRight.TabIndex = 17
        '
        'panelGotoDate
        '
        Me.panelGotoDate.Controls.Add(Me.btnCancelGotoDate)
        Me.panelGotoDate.Controls.Add(Me.btnGotoDate)
        Me.panelGotoDate.Controls.Add(Me.masktxtGotoDate)
        Me.panelGotoDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelGotoDate.Location = New System.Drawing.Point(0, 244)
        Me.panelGotoDate.Name = "panelGotoDate"
        Me.panelGotoDate.Size = New System.Drawing.Size(331, 35)
        Me.panelGotoDate.TabIndex = 19
        Me.panelGotoDate.Visible = False
        '
        'btnCancelGotoDate
        '
        Me.btnCancelGotoDate.Location = New System.Drawing.Point(13, 6)
        Me.btnCancelGotoDate.Name = "btnCancelGotoDate"
        Me.btnCancelGotoDate.Size = New System.Drawing.Size(45, 23)
        Me.btnCancelGotoDate.TabIndex = 1
        Me.btnCancelGotoDate.Text = "لغو"
        Me.btnCancelGotoDate.UseVisualStyleBackColor = True
        '
        'btnGotoDate
        '
        Me.btnGotoDate.Location = New System.Drawing.Point(64, 6)
        Me.btnGotoDate.Name = "btnGotoDate"
        Me.btnGotoDate.Size = New System.Drawing.Size(45, 23)
        Me.btnGotoDate.TabIndex = 1
        Me.btnGotoDate.Text = "برو"
        Me.btnGotoDate.UseVisualStyleBackColor = True
        '
        'masktxtGotoDate
        '
        Me.masktxtGotoDate.Location = New System.Drawing.Point(115, 6)
        Me.masktxtGotoDate.Mask = "0000/00/00"
        Me.masktxtGotoDate.Name = "masktxtGotoDate"
        Me.masktxtGotoDate.Size = New System.Drawing.Size(100, 22)
        Me.masktxtGotoDate.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(331, 244)
        Me.Panel1.TabIndex = 15
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.calbg2
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.lblGotoDate)
        Me.Panel2.Controls.Add(Me.lblNextPage)
        Me.Panel2.Controls.Add(Me.WeekdayNamePanel)
        Me.Panel2.Controls.Add(Me.lblDateCaptionpanel)
        Me.Panel2.Controls.Add(Me.lblPerviousPage)
        Me.Panel2.Controls.Add(Me.lblGotoToday)
        Me.Panel2.Controls.Add(Me.CalendarPanel)
        Me.Panel2.Controls.Add(Me.panelMonthsName)
        Me.Panel2.Controls.Add(Me.panelYears)
        Me.Panel2.Location = New System.Drawing.Point(6, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel2.Size = New System.Drawing.Size(322, 222)
        Me.Panel2.TabIndex = 17
        '
        'lblGotoDate
        '
        Me.lblGotoDate.BackColor = System.Drawing.Color.Transparent
        Me.lblGotoDate.Image = My.Resources.Resources.calbutton_gotodate
        Me.lblGotoDate.Location = New System.Drawing.Point(9, 12)
        Me.lblGotoDate.Name = "lblGotoDate"
        Me.lblGotoDate.Size = New System.Drawing.Size(20, 20)
        Me.lblGotoDate.TabIndex = 17
        '
        'panelMonthsName
        '
        Me.panelMonthsName.BackgroundImage = My.Resources.Resources.calbg1
        Me.panelMonthsName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panelMonthsName.Controls.Add(Me.lblMonth12)
        Me.panelMonthsName.Controls.Add(Me.lblMonth9)
        Me.panelMonthsName.Controls.Add(Me.lblMonth6)
        Me.panelMonthsName.Controls.Add(Me.lblMonth3)
        Me.panelMonthsName.Controls.Add(Me.lblMonth11)
        Me.panelMonthsName.Controls.Add(Me.lblMonth8)
        Me.panelMonthsName.Controls.Add(Me.lblMonth5)
        Me.panelMonthsName.Controls.Add(Me.lblMonth2)
        Me.panelMonthsName.Controls.Add(Me.lblMonth10)
        Me.panelMonthsName.Controls.Add(Me.lblMonth7)
        Me.panelMonthsName.Controls.Add(Me.lblMonth4)
        Me.panelMonthsName.Controls.Add(Me.lblMonth1)
        Me.panelMonthsName.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.panelMonthsName.Location = New System.Drawing.Point(9, 35)
        Me.panelMonthsName.Name = "panelMonthsName"
        Me.panelMonthsName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelMonthsName.Size = New System.Drawing.Size(305, 176)
        Me.panelMonthsName.TabIndex = 15
        Me.panelMonthsName.Visible = False
        '
        'lblMonth12
        '
        Me.lblMonth12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth12.Location = New System.Drawing.Point(12, 108)
        Me.lblMonth12.Name = "lblMonth12"
        Me.lblMonth12.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth12.TabIndex = 0
        Me.lblMonth12.Tag = "12"
        Me.lblMonth12.Text = "اسفند"
        Me.lblMonth12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth9
        '
        Me.lblMonth9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth9.Location = New System.Drawing.Point(82, 108)
        Me.lblMonth9.Name = "lblMonth9"
        Me.lblMonth9.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth9.TabIndex = 0
        Me.lblMonth9.Tag = "9"
        Me.lblMonth9.Text = "آذر"
        Me.lblMonth9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth6
        '
        Me.lblMonth6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth6.Location = New System.Drawing.Point(152, 108)
        Me.lblMonth6.Name = "lblMonth6"
        Me.lblMonth6.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth6.TabIndex = 0
        Me.lblMonth6.Tag = "6"
        Me.lblMonth6.Text = "شهریور"
        Me.lblMonth6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth3
        '
        Me.lblMonth3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth3.Location = New System.Drawing.Point(222, 108)
        Me.lblMonth3.Name = "lblMonth3"
        Me.lblMonth3.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth3.TabIndex = 0
        Me.lblMonth3.Tag = "3"
        Me.lblMonth3.Text = "خرداد"
        Me.lblMonth3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth11
        '
        Me.lblMonth11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth11.Location = New System.Drawing.Point(12, 68)
        Me.lblMonth11.Name = "lblMonth11"
        Me.lblMonth11.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth11.TabIndex = 0
        Me.lblMonth11.Tag = "11"
        Me.lblMonth11.Text = "بهمن"
        Me.lblMonth11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth8
        '
        Me.lblMonth8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth8.Location = New System.Drawing.Point(82, 68)
        Me.lblMonth8.Name = "lblMonth8"
        Me.lblMonth8.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth8.TabIndex = 0
        Me.lblMonth8.Tag = "8"
        Me.lblMonth8.Text = "آبان"
        Me.lblMonth8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth5
        '
        Me.lblMonth5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth5.Location = New System.Drawing.Point(152, 68)
        Me.lblMonth5.Name = "lblMonth5"
        Me.lblMonth5.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth5.TabIndex = 0
        Me.lblMonth5.Tag = "5"
        Me.lblMonth5.Text = "امرداد"
        Me.lblMonth5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth2
        '
        Me.lblMonth2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth2.Location = New System.Drawing.Point(222, 68)
        Me.lblMonth2.Name = "lblMonth2"
        Me.lblMonth2.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth2.TabIndex = 0
        Me.lblMonth2.Tag = "2"
        Me.lblMonth2.Text = "اردیبهشت"
        Me.lblMonth2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth10
        '
        Me.lblMonth10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth10.Location = New System.Drawing.Point(12, 28)
        Me.lblMonth10.Name = "lblMonth10"
        Me.lblMonth10.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth10.TabIndex = 0
        Me.lblMonth10.Tag = "10"
        Me.lblMonth10.Text = "دی"
        Me.lblMonth10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth7
        '
        Me.lblMonth7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth7.Location = New System.Drawing.Point(82, 28)
        Me.lblMonth7.Name = "lblMonth7"
        Me.lblMonth7.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth7.TabIndex = 0
        Me.lblMonth7.Tag = "7"
        Me.lblMonth7.Text = "مهر"
        Me.lblMonth7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth4
        '
        Me.lblMonth4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth4.Location = New System.Drawing.Point(152, 28)
        Me.lblMonth4.Name = "lblMonth4"
        Me.lblMonth4.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth4.TabIndex = 0
        Me.lblMonth4.Tag = "4"
        Me.lblMonth4.Text = "تیر"
        Me.lblMonth4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth1
        '
        Me.lblMonth1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonth1.Location = New System.Drawing.Point(222, 28)
        Me.lblMonth1.Name = "lblMonth1"
        Me.lblMonth1.Size = New System.Drawing.Size(70, 40)
        Me.lblMonth1.TabIndex = 0
        Me.lblMonth1.Tag = "1"
        Me.lblMonth1.Text = "فروردین"
        Me.lblMonth1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelYears
        '
        Me.panelYears.BackgroundImage = My.Resources.Resources.calbg1
        Me.panelYears.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panelYears.Controls.Add(Me.lblYear10)
        Me.panelYears.Controls.Add(Me.lblYear9)
        Me.panelYears.Controls.Add(Me.lblYear8)
        Me.panelYears.Controls.Add(Me.lblYear7)
        Me.panelYears.Controls.Add(Me.lblYear6)
        Me.panelYears.Controls.Add(Me.lblYear5)
        Me.panelYears.Controls.Add(Me.lblYear4)
        Me.panelYears.Controls.Add(Me.lblYear3)
        Me.panelYears.Controls.Add(Me.lblYear2)
        Me.panelYears.Controls.Add(Me.lblYear1)
        Me.panelYears.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.panelYears.Location = New System.Drawing.Point(9, 35)
        Me.panelYears.Name = "panelYears"
        Me.panelYears.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelYears.Size = New System.Drawing.Size(305, 176)
        Me.panelYears.TabIndex = 16
        Me.panelYears.Visible = False
        '
        'lblYear10
        '
        Me.lblYear10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear10.Location = New System.Drawing.Point(82, 108)
        Me.lblYear10.Name = "lblYear10"
        Me.lblYear10.Size = New System.Drawing.Size(70, 40)
        Me.lblYear10.TabIndex = 0
        Me.lblYear10.Tag = "9"
        Me.lblYear10.Text = "1400"
        Me.lblYear10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear9
        '
        Me.lblYear9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear9.Location = New System.Drawing.Point(152, 108)
        Me.lblYear9.Name = "lblYear9"
        Me.lblYear9.Size = New System.Drawing.Size(70, 40)
        Me.lblYear9.TabIndex = 0
        Me.lblYear9.Tag = "6"
        Me.lblYear9.Text = "1399"
        Me.lblYear9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear8
        '
        Me.lblYear8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear8.Location = New System.Drawing.Point(222, 108)
        Me.lblYear8.Name = "lblYear8"
        Me.lblYear8.Size = New System.Drawing.Size(70, 40)
        Me.lblYear8.TabIndex = 0
        Me.lblYear8.Tag = "3"
        Me.lblYear8.Text = "1398"
        Me.lblYear8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear7
        '
        Me.lblYear7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear7.Location = New System.Drawing.Point(12, 68)
        Me.lblYear7.Name = "lblYear7"
        Me.lblYear7.Size = New System.Drawing.Size(70, 40)
        Me.lblYear7.TabIndex = 0
        Me.lblYear7.Tag = "11"
        Me.lblYear7.Text = "1397"
        Me.lblYear7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear6
        '
        Me.lblYear6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear6.Location = New System.Drawing.Point(82, 68)
        Me.lblYear6.Name = "lblYear6"
        Me.lblYear6.Size = New System.Drawing.Size(70, 40)
        Me.lblYear6.TabIndex = 0
        Me.lblYear6.Tag = "8"
        Me.lblYear6.Text = "1396"
        Me.lblYear6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear5
        '
        Me.lblYear5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear5.Location = New System.Drawing.Point(152, 68)
        Me.lblYear5.Name = "lblYear5"
        Me.lblYear5.Size = New System.Drawing.Size(70, 40)
        Me.lblYear5.TabIndex = 0
        Me.lblYear5.Tag = "5"
        Me.lblYear5.Text = "1395"
        Me.lblYear5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear4
        '
        Me.lblYear4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear4.Location = New System.Drawing.Point(222, 68)
        Me.lblYear4.Name = "lblYear4"
        Me.lblYear4.Size = New System.Drawing.Size(70, 40)
        Me.lblYear4.TabIndex = 0
        Me.lblYear4.Tag = "2"
        Me.lblYear4.Text = "1394"
        Me.lblYear4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear3
        '
        Me.lblYear3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear3.Location = New System.Drawing.Point(12, 28)
        Me.lblYear3.Name = "lblYear3"
        Me.lblYear3.Size = New System.Drawing.Size(70, 40)
        Me.lblYear3.TabIndex = 0
        Me.lblYear3.Tag = "10"
        Me.lblYear3.Text = "1393"
        Me.lblYear3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear2
        '
        Me.lblYear2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear2.Location = New System.Drawing.Point(82, 28)
        Me.lblYear2.Name = "lblYear2"
        Me.lblYear2.Size = New System.Drawing.Size(70, 40)
        Me.lblYear2.TabIndex = 0
        Me.lblYear2.Tag = "7"
        Me.lblYear2.Text = "1392"
        Me.lblYear2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear1
        '
        Me.lblYear1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYear1.Location = New System.Drawing.Point(152, 28)
        Me.lblYear1.Name = "lblYear1"
        Me.lblYear1.Size = New System.Drawing.Size(70, 40)
        Me.lblYear1.TabIndex = 0
        Me.lblYear1.Tag = "4"
        Me.lblYear1.Text = "1391"
        Me.lblYear1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelPages
        '
        Me.panelPages.Controls.Add(Me.lblShowOughat)
        Me.panelPages.Controls.Add(Me.lblShowTask)
        Me.panelPages.Controls.Add(Me.lblShowMemo)
        Me.panelPages.Controls.Add(Me.lblShowEvent)
        Me.panelPages.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelPages.Location = New System.Drawing.Point(0, 429)
        Me.panelPages.Name = "panelPages"
        Me.panelPages.Size = New System.Drawing.Size(331, 130)
        Me.panelPages.TabIndex = 18
        '
        'lblShowOughat
        '
        Me.lblShowOughat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowOughat.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblShowOughat.Location = New System.Drawing.Point(0, 90)
        Me.lblShowOughat.Name = "lblShowOughat"
        Me.lblShowOughat.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblShowOughat.Size = New System.Drawing.Size(331, 30)
        Me.lblShowOughat.TabIndex = 0
        Me.lblShowOughat.Text = "اوقات شرعی"
        Me.lblShowOughat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShowTask
        '
        Me.lblShowTask.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowTask.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblShowTask.Location = New System.Drawing.Point(0, 60)
        Me.lblShowTask.Name = "lblShowTask"
        Me.lblShowTask.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblShowTask.Size = New System.Drawing.Size(331, 30)
        Me.lblShowTask.TabIndex = 0
        Me.lblShowTask.Text = "وظایف"
        Me.lblShowTask.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShowMemo
        '
        Me.lblShowMemo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblShowMemo.Location = New System.Drawing.Point(0, 30)
        Me.lblShowMemo.Name = "lblShowMemo"
        Me.lblShowMemo.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblShowMemo.Size = New System.Drawing.Size(331, 30)
        Me.lblShowMemo.TabIndex = 0
        Me.lblShowMemo.Text = "یادداشتها"
        Me.lblShowMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShowEvent
        '
        Me.lblShowEvent.BackColor = System.Drawing.Color.White
        Me.lblShowEvent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowEvent.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblShowEvent.Location = New System.Drawing.Point(0, 0)
        Me.lblShowEvent.Name = "lblShowEvent"
        Me.lblShowEvent.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblShowEvent.Size = New System.Drawing.Size(331, 30)
        Me.lblShowEvent.TabIndex = 0
        Me.lblShowEvent.Text = "رویدادها"
        Me.lblShowEvent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'livOughat
        '
        Me.livOughat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmOughatImsak, Me.clmOughatFajr, Me.clmOughatSunrise, Me.clmOughatZohr, Me.clmOughatAsr, Me.clmOughatSunset, Me.clmOughatMaghrib, Me.clmOughatIsha, Me.clmOughatMidnight})
        Me.livOughat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livOughat.FullRowSelect = True
        Me.livOughat.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livOughat.HideSelection = False
        Me.livOughat.LabelWrap = False
        Me.livOughat.Location = New System.Drawing.Point(5, 5)
        Me.livOughat.MultiSelect = False
        Me.livOughat.Name = "livOughat"
        Me.livOughat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.livOughat.RightToLeftLayout = True
        Me.livOughat.ShowItemToolTips = True
        Me.livOughat.Size = New System.Drawing.Size(441, 549)
        Me.livOughat.TabIndex = 17
        Me.livOughat.UseCompatibleStateImageBehavior = False
        Me.livOughat.View = System.Windows.Forms.View.Details
        Me.livOughat.Visible = False
        '
        'clmOughatFajr
        '
        Me.clmOughatFajr.Text = "فجر"
        Me.clmOughatFajr.Width = 70
        '
        'clmOughatSunrise
        '
        Me.clmOughatSunrise.Text = "طلوع آفتاب"
        Me.clmOughatSunrise.Width = 70
        '
        'clmOughatZohr
        '
        Me.clmOughatZohr.Text = "ظهر"
        Me.clmOughatZohr.Width = 70
        '
        'clmOughatAsr
        '
        Me.clmOughatAsr.Text = "عصر"
        Me.clmOughatAsr.Width = 70
        '
        'clmOughatSunset
        '
        Me.clmOughatSunset.Text = "غروب آفتاب"
        Me.clmOughatSunset.Width = 75
        '
        'clmOughatMaghrib
        '
        Me.clmOughatMaghrib.Text = "مغرب"
        Me.clmOughatMaghrib.Width = 70
        '
        'clmOughatIsha
        '
        Me.clmOughatIsha.Text = "عشا"
        Me.clmOughatIsha.Width = 70
        '
        'clmOughatMidnight
        '
        Me.clmOughatMidnight.Text = "نیمه شب"
        Me.clmOughatMidnight.Width = 70
        '
        'livMemo
        '
        Me.livMemo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmMemoText})
        Me.livMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livMemo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livMemo.HideSelection = False
        Me.livMemo.Location = New System.Drawing.Point(5, 5)
        Me.livMemo.MultiSelect = False
        Me.livMemo.Name = "livMemo"
        Me.livMemo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.livMemo.RightToLeftLayout = True
        Me.livMemo.Size = New System.Drawing.Size(441, 549)
        Me.livMemo.TabIndex = 16
        Me.livMemo.UseCompatibleStateImageBehavior = False
        Me.livMemo.View = System.Windows.Forms.View.Details
        Me.livMemo.Visible = False
        '
        'clmMemoText
        '
        Me.clmMemoText.Text = "یادداشت"
        Me.clmMemoText.Width = 392
        '
        'panelLeft
        '
        Me.panelLeft.Controls.Add(Me.panelLivContent)
        Me.panelLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelLeft.Location = New System.Drawing.Point(5, 5)
        Me.panelLeft.Name = "panelLeft"
        Me.panelLeft.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelLeft.Size = New System.Drawing.Size(451, 559)
        Me.panelLeft.TabIndex = 19
        '
        'panelLivContent
        '
        Me.panelLivContent.BackColor = System.Drawing.Color.White
        Me.panelLivContent.Controls.Add(Me.livEvents)
        Me.panelLivContent.Controls.Add(Me.livOughat)
        Me.panelLivContent.Controls.Add(Me.livMemo)
        Me.panelLivContent.Controls.Add(Me.livTask)
        Me.panelLivContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelLivContent.Location = New System.Drawing.Point(0, 0)
        Me.panelLivContent.Name = "panelLivContent"
        Me.panelLivContent.Padding = New System.Windows.Forms.Padding(5)
        Me.panelLivContent.Size = New System.Drawing.Size(451, 559)
        Me.panelLivContent.TabIndex = 19
        '
        'livTask
        '
        Me.livTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmTaskTime, Me.clmTaskTitle, Me.clmTaskDetails})
        Me.livTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livTask.FullRowSelect = True
        Me.livTask.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livTask.HideSelection = False
        Me.livTask.Location = New System.Drawing.Point(5, 5)
        Me.livTask.MultiSelect = False
        Me.livTask.Name = "livTask"
        Me.livTask.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.livTask.RightToLeftLayout = True
        Me.livTask.ShowItemToolTips = True
        Me.livTask.Size = New System.Drawing.Size(441, 549)
        Me.livTask.TabIndex = 18
        Me.livTask.UseCompatibleStateImageBehavior = False
        Me.livTask.View = System.Windows.Forms.View.Details
        Me.livTask.Visible = False
        '
        'clmTaskTime
        '
        Me.clmTaskTime.Text = "ساعت"
        Me.clmTaskTime.Width = 80
        '
        'clmTaskTitle
        '
        Me.clmTaskTitle.Text = "عنوان"
        Me.clmTaskTitle.Width = 180
        '
        'clmTaskDetails
        '
        Me.clmTaskDetails.Text = "توضیحات"
        Me.clmTaskDetails.Width = 300
        '
        'clmOughatImsak
        '
        Me.clmOughatImsak.Text = "امساک"
        Me.clmOughatImsak.Width = 70
        '
        'frmCalendar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 569)
        Me.Controls.Add(Me.panelLeft)
        Me.Controls.Add(Me.panelRight)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = My.Resources.Resources.calendaricon
        Me.MinimumSize = New System.Drawing.Size(750, 450)
        Me.Name = "frmCalendar"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تقویم خورشیدی ماهانه"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.WeekdayNamePanel.ResumeLayout(False)
        Me.ContextMenuRightClickDay.ResumeLayout(False)
        Me.panelRight.ResumeLayout(False)
        Me.panelGotoDate.ResumeLayout(False)
        Me.panelGotoDate.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.panelMonthsName.ResumeLayout(False)
        Me.panelYears.ResumeLayout(False)
        Me.panelPages.ResumeLayout(False)
        Me.panelLeft.ResumeLayout(False)
        Me.panelLivContent.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
