Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تنظیم تاریخ قمری")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("آیکون System Tray")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("عمومی", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تقویم رومیزی")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("محاسبات")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("مدیریت شهرها")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اوقات شرعی", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6})
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("روزهای تقویم")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("جزئیات روز و ماه")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تقویم ماهانه", New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode9})
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("محافظ صفحه نمایش")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("صداها")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ذخیره پشتیبان")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("بارگذاری پشتیبان")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("محتویات", New System.Windows.Forms.TreeNode() {TreeNode11, TreeNode12, TreeNode13, TreeNode14})
        Me.grpAdjustHijri = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lnkGotoAdjustHijriFolder = New System.Windows.Forms.LinkLabel
        Me.lnkGotoGetAdjustHijri = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkAdjustHijriByFile = New System.Windows.Forms.CheckBox
        Me.cmbHijriAdjust = New System.Windows.Forms.ComboBox
        Me.grpSystemTray = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbSysTrayIcon = New System.Windows.Forms.ComboBox
        Me.chkSysTrayShowGreg = New System.Windows.Forms.CheckBox
        Me.chkSysTrayShowHijri = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.numDeskCalMargin = New System.Windows.Forms.NumericUpDown
        Me.radPositionButtomRight = New System.Windows.Forms.RadioButton
        Me.radPositionCustom = New System.Windows.Forms.RadioButton
        Me.radPositionButtomLeft = New System.Windows.Forms.RadioButton
        Me.radPositionTopLeft = New System.Windows.Forms.RadioButton
        Me.radPositionTopRight = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnSaveCityList = New System.Windows.Forms.Button
        Me.btnSaveCity = New System.Windows.Forms.Button
        Me.btnDeleteCity = New System.Windows.Forms.Button
        Me.txtCityY = New System.Windows.Forms.TextBox
        Me.txtCityX = New System.Windows.Forms.TextBox
        Me.txtCityName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbCities = New System.Windows.Forms.ComboBox
        Me.grpMonthCalDays = New System.Windows.Forms.GroupBox
        Me.lblHolidayFontColor = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.chkCalShowTask = New System.Windows.Forms.CheckBox
        Me.chkCalShowMemo = New System.Windows.Forms.CheckBox
        Me.chkCalShowEvent = New System.Windows.Forms.CheckBox
        Me.chkCalShowIrani = New System.Windows.Forms.CheckBox
        Me.chkCalShowMelli = New System.Windows.Forms.CheckBox
        Me.chkCalShowJahani = New System.Windows.Forms.CheckBox
        Me.chkCalShowMazhabi = New System.Windows.Forms.CheckBox
        Me.grpMonthCalDetails = New System.Windows.Forms.GroupBox
        Me.chkDetailsShowTask = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowHijri = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowGreg = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowOughat = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowIrani = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowJahani = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowMazhabi = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowMemo = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowMelli = New System.Windows.Forms.CheckBox
        Me.chkDetailsShowJalali = New System.Windows.Forms.CheckBox
        Me.grpContentLoadBackup = New System.Windows.Forms.GroupBox
        Me.btnOkLoadBackUp = New System.Windows.Forms.Button
        Me.chkLoadBackupCities = New System.Windows.Forms.CheckBox
        Me.chkLoadBackupTask = New System.Windows.Forms.CheckBox
        Me.chkLoadBackupMemo = New System.Windows.Forms.CheckBox
        Me.chkLoadBackupEvent = New System.Windows.Forms.CheckBox
        Me.btnLoadBackup = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.grpContentSaveBackup = New System.Windows.Forms.GroupBox
        Me.chkSaveBackupCities = New System.Windows.Forms.CheckBox
        Me.chkSaveBackupTask = New System.Windows.Forms.CheckBox
        Me.chkSaveBackupMemo = New System.Windows.Forms.CheckBox
        Me.chkSaveBackupEvent = New System.Windows.Forms.CheckBox
        Me.btnShowSaveBackup = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.grpContentSounds = New System.Windows.Forms.GroupBox
        Me.btnSelectDoaFile = New System.Windows.Forms.Button
        Me.btnSelectAlarmFile = New System.Windows.Forms.Button
        Me.btnSelectAzanFile = New System.Windows.Forms.Button
        Me.txtDoaFilePath = New System.Windows.Forms.TextBox
        Me.txtAlarmFilePath = New System.Windows.Forms.TextBox
        Me.txtAzanFilePath = New System.Windows.Forms.TextBox
        Me.chkSoundAlarmHas = New System.Windows.Forms.CheckBox
        Me.chkSoundDoaHas = New System.Windows.Forms.CheckBox
        Me.chkSoundAzanHas = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.trvOptionList = New System.Windows.Forms.TreeView
        Me.panelGeneral = New System.Windows.Forms.Panel
        Me.panelDeskCal = New System.Windows.Forms.Panel
        Me.grpDeskCalGeneral = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.nudDeskCalMaxShowTask = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkDeskCalShowHijriDate = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowGregDate = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkDeskCalShowImsak = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowAzanSob = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowTolou = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowAzanZohr = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowGhoroub = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowMidNight = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowAzanIsha = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowAzanAsr = New System.Windows.Forms.CheckBox
        Me.chkDeskCalShowAzanMaghreb = New System.Windows.Forms.CheckBox
        Me.panelOughat = New System.Windows.Forms.Panel
        Me.grpOughatGeneral = New System.Windows.Forms.GroupBox
        Me.grpAzanDoa = New System.Windows.Forms.GroupBox
        Me.btnSetDefaultAzan = New System.Windows.Forms.Button
        Me.btnSetDefaultDoa = New System.Windows.Forms.Button
        Me.btnBrowseAzan = New System.Windows.Forms.Button
        Me.btnBrowseDoa = New System.Windows.Forms.Button
        Me.txtShowAzanSoundFile = New System.Windows.Forms.TextBox
        Me.txtShowDoaSoundFile = New System.Windows.Forms.TextBox
        Me.chklistOughatAzanAlarm = New System.Windows.Forms.CheckedListBox
        Me.cmbShowDoa = New System.Windows.Forms.ComboBox
        Me.lblShowAzanSoundFile = New System.Windows.Forms.Label
        Me.lblShowDoaSoundFile = New System.Windows.Forms.Label
        Me.lblShowDoa = New System.Windows.Forms.Label
        Me.cmbMidNightCalcMethod = New System.Windows.Forms.ComboBox
        Me.txtOughatImsakAngle = New System.Windows.Forms.TextBox
        Me.lblOughatImsakAngle = New System.Windows.Forms.Label
        Me.btnOughatSaveCostumMethod = New System.Windows.Forms.Button
        Me.txtOughatMaghribAngle = New System.Windows.Forms.TextBox
        Me.txtOughatFajrAngle = New System.Windows.Forms.TextBox
        Me.txtOughatIshaAngle = New System.Windows.Forms.TextBox
        Me.lnkPrayTimes = New System.Windows.Forms.LinkLabel
        Me.chkUseDayLightSaving = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbTimeZone = New System.Windows.Forms.ComboBox
        Me.lblOughatIshaAngle = New System.Windows.Forms.Label
        Me.lblOughatMaghribAngle = New System.Windows.Forms.Label
        Me.lblOughatFajrAngle = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbAsrCalcMethod = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbOughatCalcMethod = New System.Windows.Forms.ComboBox
        Me.grpOughatManageCities = New System.Windows.Forms.GroupBox
        Me.panelMonthCal = New System.Windows.Forms.Panel
        Me.panelContent = New System.Windows.Forms.Panel
        Me.grpContentScreenSaver = New System.Windows.Forms.GroupBox
        Me.btnScreenSaverOptions = New System.Windows.Forms.Button
        Me.btnScreenSaverRun = New System.Windows.Forms.Button
        Me.btnScreenSaverInstall = New System.Windows.Forms.Button
        Me.lblScreenSaverDescription = New System.Windows.Forms.Label
        Me.grpAdjustHijri.SuspendLayout()
        Me.grpSystemTray.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.numDeskCalMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMonthCalDays.SuspendLayout()
        Me.grpMonthCalDetails.SuspendLayout()
        Me.grpContentLoadBackup.SuspendLayout()
        Me.grpContentSaveBackup.SuspendLayout()
        Me.grpContentSounds.SuspendLayout()
        Me.panelGeneral.SuspendLayout()
        Me.panelDeskCal.SuspendLayout()
        Me.grpDeskCalGeneral.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudDeskCalMaxShowTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.panelOughat.SuspendLayout()
        Me.grpOughatGeneral.SuspendLayout()
        Me.grpAzanDoa.SuspendLayout()
        Me.grpOughatManageCities.SuspendLayout()
        Me.panelMonthCal.SuspendLayout()
        Me.panelContent.SuspendLayout()
        Me.grpContentScreenSaver.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAdjustHijri
        '
        Me.grpAdjustHijri.Controls.Add(Me.Label9)
        Me.grpAdjustHijri.Controls.Add(Me.lnkGotoAdjustHijriFolder)
        Me.grpAdjustHijri.Controls.Add(Me.lnkGotoGetAdjustHijri)
        Me.grpAdjustHijri.Controls.Add(Me.Label8)
        Me.grpAdjustHijri.Controls.Add(Me.chkAdjustHijriByFile)
        Me.grpAdjustHijri.Controls.Add(Me.cmbHijriAdjust)
        Me.grpAdjustHijri.Location = New System.Drawing.Point(5, 40)
        Me.grpAdjustHijri.Margin = New System.Windows.Forms.Padding(5)
        Me.grpAdjustHijri.Name = "grpAdjustHijri"
        Me.grpAdjustHijri.Size = New System.Drawing.Size(390, 371)
        Me.grpAdjustHijri.TabIndex = 1
        Me.grpAdjustHijri.TabStop = False
        Me.grpAdjustHijri.Text = "تنظیم تاریخ قمری"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(283, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "تاریخ قراردادی ویندوز"
        '
        'lnkGotoAdjustHijriFolder
        '
        Me.lnkGotoAdjustHijriFolder.ActiveLinkColor = System.Drawing.SystemColors.Highlight
        Me.lnkGotoAdjustHijriFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkGotoAdjustHijriFolder.AutoSize = True
        Me.lnkGotoAdjustHijriFolder.LinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.lnkGotoAdjustHijriFolder.Location = New System.Drawing.Point(79, 133)
        Me.lnkGotoAdjustHijriFolder.Name = "lnkGotoAdjustHijriFolder"
        Me.lnkGotoAdjustHijriFolder.Size = New System.Drawing.Size(110, 13)
        Me.lnkGotoAdjustHijriFolder.TabIndex = 6
        Me.lnkGotoAdjustHijriFolder.TabStop = True
        Me.lnkGotoAdjustHijriFolder.Text = "لیست سازگار کننده ها"
        Me.lnkGotoAdjustHijriFolder.VisitedLinkColor = System.Drawing.SystemColors.ActiveCaption
        '
        'lnkGotoGetAdjustHijri
        '
        Me.lnkGotoGetAdjustHijri.ActiveLinkColor = System.Drawing.SystemColors.Highlight
        Me.lnkGotoGetAdjustHijri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkGotoGetAdjustHijri.AutoSize = True
        Me.lnkGotoGetAdjustHijri.LinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.lnkGotoGetAdjustHijri.Location = New System.Drawing.Point(238, 133)
        Me.lnkGotoGetAdjustHijri.Name = "lnkGotoGetAdjustHijri"
        Me.lnkGotoGetAdjustHijri.Size = New System.Drawing.Size(126, 13)
        Me.lnkGotoGetAdjustHijri.TabIndex = 5
        Me.lnkGotoGetAdjustHijri.TabStop = True
        Me.lnkGotoGetAdjustHijri.Text = "دریافت آخرین سازگار کننده"
        Me.lnkGotoGetAdjustHijri.VisitedLinkColor = System.Drawing.SystemColors.ActiveCaption
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label8.Location = New System.Drawing.Point(73, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(291, 59)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "در صورتی که فایلهای سازگار کننده تقویم قمری وجود داشته باشند، تاریخ قمری بر اساس آ" & _
            "نها محاسبه خواهد شد. برای تاریخهایی که در محدوده زمانی سازگار کننده نباشند از تق" & _
            "ویم قراردادی فوق استفاده خواهد شد."
        '
        'chkAdjustHijriByFile
        '
        Me.chkAdjustHijriByFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAdjustHijriByFile.AutoSize = True
        Me.chkAdjustHijriByFile.Checked = True
        Me.chkAdjustHijriByFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdjustHijriByFile.Location = New System.Drawing.Point(158, 50)
        Me.chkAdjustHijriByFile.Name = "chkAdjustHijriByFile"
        Me.chkAdjustHijriByFile.Size = New System.Drawing.Size(226, 17)
        Me.chkAdjustHijriByFile.TabIndex = 3
        Me.chkAdjustHijriByFile.Text = "استفاده از سازگار کننده سالانه تقویم قمری"
        Me.chkAdjustHijriByFile.UseVisualStyleBackColor = True
        '
        'cmbHijriAdjust
        '
        Me.cmbHijriAdjust.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHijriAdjust.Enabled = False
        Me.cmbHijriAdjust.FormattingEnabled = True
        Me.cmbHijriAdjust.Location = New System.Drawing.Point(12, 20)
        Me.cmbHijriAdjust.Name = "cmbHijriAdjust"
        Me.cmbHijriAdjust.Size = New System.Drawing.Size(175, 21)
        Me.cmbHijriAdjust.TabIndex = 2
        '
        'grpSystemTray
        '
        Me.grpSystemTray.Controls.Add(Me.Label16)
        Me.grpSystemTray.Controls.Add(Me.cmbSysTrayIcon)
        Me.grpSystemTray.Controls.Add(Me.chkSysTrayShowGreg)
        Me.grpSystemTray.Controls.Add(Me.chkSysTrayShowHijri)
        Me.grpSystemTray.Location = New System.Drawing.Point(5, 40)
        Me.grpSystemTray.Name = "grpSystemTray"
        Me.grpSystemTray.Size = New System.Drawing.Size(390, 371)
        Me.grpSystemTray.TabIndex = 7
        Me.grpSystemTray.TabStop = False
        Me.grpSystemTray.Text = "System Tray"
        Me.grpSystemTray.Visible = False
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(348, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "آیکون"
        '
        'cmbSysTrayIcon
        '
        Me.cmbSysTrayIcon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSysTrayIcon.FormattingEnabled = True
        Me.cmbSysTrayIcon.Items.AddRange(New Object() {"نمایش روز تاریخ خورشیدی", "نمایش روز تاریخ قمری", "نمایش روز تاریخ میلادی", "نمایش حرف اول روز هفته", "نمایش آیکون برنامه"})
        Me.cmbSysTrayIcon.Location = New System.Drawing.Point(67, 39)
        Me.cmbSysTrayIcon.Name = "cmbSysTrayIcon"
        Me.cmbSysTrayIcon.Size = New System.Drawing.Size(258, 21)
        Me.cmbSysTrayIcon.TabIndex = 0
        '
        'chkSysTrayShowGreg
        '
        Me.chkSysTrayShowGreg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSysTrayShowGreg.AutoSize = True
        Me.chkSysTrayShowGreg.Location = New System.Drawing.Point(219, 144)
        Me.chkSysTrayShowGreg.Name = "chkSysTrayShowGreg"
        Me.chkSysTrayShowGreg.Size = New System.Drawing.Size(159, 17)
        Me.chkSysTrayShowGreg.TabIndex = 2
        Me.chkSysTrayShowGreg.Text = "تاریخ میلادی را نیز نمایش بده"
        Me.chkSysTrayShowGreg.UseVisualStyleBackColor = True
        '
        'chkSysTrayShowHijri
        '
        Me.chkSysTrayShowHijri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSysTrayShowHijri.AutoSize = True
        Me.chkSysTrayShowHijri.Location = New System.Drawing.Point(224, 121)
        Me.chkSysTrayShowHijri.Name = "chkSysTrayShowHijri"
        Me.chkSysTrayShowHijri.Size = New System.Drawing.Size(154, 17)
        Me.chkSysTrayShowHijri.TabIndex = 1
        Me.chkSysTrayShowHijri.Text = "تاریخ قمری را نیز نمایش بده"
        Me.chkSysTrayShowHijri.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel1)
        Me.GroupBox5.Location = New System.Drawing.Point(204, 26)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(175, 132)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "محل قرارگیری در دسکتاپ"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.numDeskCalMargin)
        Me.Panel1.Controls.Add(Me.radPositionButtomRight)
        Me.Panel1.Controls.Add(Me.radPositionCustom)
        Me.Panel1.Controls.Add(Me.radPositionButtomLeft)
        Me.Panel1.Controls.Add(Me.radPositionTopLeft)
        Me.Panel1.Controls.Add(Me.radPositionTopRight)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(6, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(163, 105)
        Me.Panel1.TabIndex = 21
        '
        'numDeskCalMargin
        '
        Me.numDeskCalMargin.Location = New System.Drawing.Point(24, 50)
        Me.numDeskCalMargin.Name = "numDeskCalMargin"
        Me.numDeskCalMargin.ReadOnly = True
        Me.numDeskCalMargin.Size = New System.Drawing.Size(40, 21)
        Me.numDeskCalMargin.TabIndex = 6
        Me.numDeskCalMargin.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'radPositionButtomRight
        '
        Me.radPositionButtomRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radPositionButtomRight.AutoSize = True
        Me.radPositionButtomRight.Location = New System.Drawing.Point(142, 28)
        Me.radPositionButtomRight.Margin = New System.Windows.Forms.Padding(5)
        Me.radPositionButtomRight.Name = "radPositionButtomRight"
        Me.radPositionButtomRight.Size = New System.Drawing.Size(14, 13)
        Me.radPositionButtomRight.TabIndex = 4
        Me.radPositionButtomRight.Tag = "ButtomRight"
        Me.radPositionButtomRight.UseVisualStyleBackColor = True
        '
        'radPositionCustom
        '
        Me.radPositionCustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radPositionCustom.AutoSize = True
        Me.radPositionCustom.Location = New System.Drawing.Point(97, 77)
        Me.radPositionCustom.Margin = New System.Windows.Forms.Padding(5)
        Me.radPositionCustom.Name = "radPositionCustom"
        Me.radPositionCustom.Size = New System.Drawing.Size(59, 17)
        Me.radPositionCustom.TabIndex = 7
        Me.radPositionCustom.Tag = "Custom"
        Me.radPositionCustom.Text = "انتخابی"
        Me.radPositionCustom.UseVisualStyleBackColor = True
        '
        'radPositionButtomLeft
        '
        Me.radPositionButtomLeft.AutoSize = True
        Me.radPositionButtomLeft.Location = New System.Drawing.Point(5, 28)
        Me.radPositionButtomLeft.Margin = New System.Windows.Forms.Padding(5)
        Me.radPositionButtomLeft.Name = "radPositionButtomLeft"
        Me.radPositionButtomLeft.Size = New System.Drawing.Size(14, 13)
        Me.radPositionButtomLeft.TabIndex = 5
        Me.radPositionButtomLeft.Tag = "ButtomLeft"
        Me.radPositionButtomLeft.UseVisualStyleBackColor = True
        '
        'radPositionTopLeft
        '
        Me.radPositionTopLeft.AutoSize = True
        Me.radPositionTopLeft.Location = New System.Drawing.Point(5, 5)
        Me.radPositionTopLeft.Margin = New System.Windows.Forms.Padding(5)
        Me.radPositionTopLeft.Name = "radPositionTopLeft"
        Me.radPositionTopLeft.Size = New System.Drawing.Size(14, 13)
        Me.radPositionTopLeft.TabIndex = 3
        Me.radPositionTopLeft.Tag = "TopLeft"
        Me.radPositionTopLeft.UseVisualStyleBackColor = True
        '
        'radPositionTopRight
        '
        Me.radPositionTopRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radPositionTopRight.AutoSize = True
        Me.radPositionTopRight.Location = New System.Drawing.Point(142, 5)
        Me.radPositionTopRight.Margin = New System.Windows.Forms.Padding(5)
        Me.radPositionTopRight.Name = "radPositionTopRight"
        Me.radPositionTopRight.Size = New System.Drawing.Size(14, 13)
        Me.radPositionTopRight.TabIndex = 2
        Me.radPositionTopRight.Tag = "TopRight"
        Me.radPositionTopRight.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(81, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "فاصله از لبه ها"
        '
        'btnSaveCityList
        '
        Me.btnSaveCityList.Location = New System.Drawing.Point(15, 93)
        Me.btnSaveCityList.Name = "btnSaveCityList"
        Me.btnSaveCityList.Size = New System.Drawing.Size(117, 31)
        Me.btnSaveCityList.TabIndex = 11
        Me.btnSaveCityList.Text = "ذخیره تغییرات"
        Me.btnSaveCityList.UseVisualStyleBackColor = True
        '
        'btnSaveCity
        '
        Me.btnSaveCity.Location = New System.Drawing.Point(15, 14)
        Me.btnSaveCity.Name = "btnSaveCity"
        Me.btnSaveCity.Size = New System.Drawing.Size(117, 31)
        Me.btnSaveCity.TabIndex = 9
        Me.btnSaveCity.Text = "ثبت و به روز رسانی"
        Me.btnSaveCity.UseVisualStyleBackColor = True
        '
        'btnDeleteCity
        '
        Me.btnDeleteCity.Location = New System.Drawing.Point(15, 51)
        Me.btnDeleteCity.Name = "btnDeleteCity"
        Me.btnDeleteCity.Size = New System.Drawing.Size(117, 31)
        Me.btnDeleteCity.TabIndex = 10
        Me.btnDeleteCity.Text = "حذف شهر"
        Me.btnDeleteCity.UseVisualStyleBackColor = True
        '
        'txtCityY
        '
        Me.txtCityY.Location = New System.Drawing.Point(149, 68)
        Me.txtCityY.Name = "txtCityY"
        Me.txtCityY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCityY.Size = New System.Drawing.Size(100, 21)
        Me.txtCityY.TabIndex = 8
        '
        'txtCityX
        '
        Me.txtCityX.Location = New System.Drawing.Point(149, 41)
        Me.txtCityX.Name = "txtCityX"
        Me.txtCityX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCityX.Size = New System.Drawing.Size(100, 21)
        Me.txtCityX.TabIndex = 7
        '
        'txtCityName
        '
        Me.txtCityName.Location = New System.Drawing.Point(149, 14)
        Me.txtCityName.Name = "txtCityName"
        Me.txtCityName.Size = New System.Drawing.Size(142, 21)
        Me.txtCityName.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(370, 96)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(268, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "عرض جغرافیایی"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(274, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "طول جغرافیایی"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(305, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "نام شهر"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(318, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "انتخاب شهر"
        '
        'cmbCities
        '
        Me.cmbCities.DropDownHeight = 200
        Me.cmbCities.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCities.FormattingEnabled = True
        Me.cmbCities.IntegralHeight = False
        Me.cmbCities.Location = New System.Drawing.Point(15, 13)
        Me.cmbCities.Name = "cmbCities"
        Me.cmbCities.Size = New System.Drawing.Size(257, 21)
        Me.cmbCities.Sorted = True
        Me.cmbCities.TabIndex = 1
        '
        'grpMonthCalDays
        '
        Me.grpMonthCalDays.Controls.Add(Me.lblHolidayFontColor)
        Me.grpMonthCalDays.Controls.Add(Me.Label20)
        Me.grpMonthCalDays.Controls.Add(Me.chkCalShowTask)
        Me.grpMonthCalDays.Controls.Add(Me.chkCalShowMemo)
        Me.grpMonthCalDays.Controls.Add(Me.chkCalShowEvent)
        Me.grpMonthCalDays.Controls.Add(Me.chkCalShowIrani)
        Me.grpMonthCalDays.Controls.Add(Me.chkCalShowMelli)
        Me.grpMonthCalDays.Controls.Add(Me.chkCalShowJahani)
        Me.grpMonthCalDays.Controls.Add(Me.chkCalShowMazhabi)
        Me.grpMonthCalDays.Location = New System.Drawing.Point(5, 5)
        Me.grpMonthCalDays.Margin = New System.Windows.Forms.Padding(5)
        Me.grpMonthCalDays.Name = "grpMonthCalDays"
        Me.grpMonthCalDays.Size = New System.Drawing.Size(390, 406)
        Me.grpMonthCalDays.TabIndex = 1
        Me.grpMonthCalDays.TabStop = False
        Me.grpMonthCalDays.Text = "روزهای تقویم"
        Me.grpMonthCalDays.Visible = False
        '
        'lblHolidayFontColor
        '
        Me.lblHolidayFontColor.BackColor = System.Drawing.Color.White
        Me.lblHolidayFontColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHolidayFontColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHolidayFontColor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblHolidayFontColor.Image = My.Resources.Resources.DayBg15_TodayMemoEventTask
        Me.lblHolidayFontColor.Location = New System.Drawing.Point(237, 245)
        Me.lblHolidayFontColor.Name = "lblHolidayFontColor"
        Me.lblHolidayFontColor.Size = New System.Drawing.Size(40, 25)
        Me.lblHolidayFontColor.TabIndex = 10
        Me.lblHolidayFontColor.Text = "21"
        Me.lblHolidayFontColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(283, 250)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 13)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "رنگ روزهای تعطیل"
        '
        'chkCalShowTask
        '
        Me.chkCalShowTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalShowTask.AutoSize = True
        Me.chkCalShowTask.Location = New System.Drawing.Point(142, 52)
        Me.chkCalShowTask.Name = "chkCalShowTask"
        Me.chkCalShowTask.Size = New System.Drawing.Size(232, 17)
        Me.chkCalShowTask.TabIndex = 3
        Me.chkCalShowTask.Text = "علامتگذاری روزهایی که دارای وظیفه هستند."
        Me.chkCalShowTask.UseVisualStyleBackColor = True
        '
        'chkCalShowMemo
        '
        Me.chkCalShowMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalShowMemo.AutoSize = True
        Me.chkCalShowMemo.Location = New System.Drawing.Point(131, 24)
        Me.chkCalShowMemo.Name = "chkCalShowMemo"
        Me.chkCalShowMemo.Size = New System.Drawing.Size(243, 17)
        Me.chkCalShowMemo.TabIndex = 2
        Me.chkCalShowMemo.Text = "علامتگذاری روزهایی که دارای یادداشت هستند."
        Me.chkCalShowMemo.UseVisualStyleBackColor = True
        '
        'chkCalShowEvent
        '
        Me.chkCalShowEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalShowEvent.AutoSize = True
        Me.chkCalShowEvent.Location = New System.Drawing.Point(141, 80)
        Me.chkCalShowEvent.Name = "chkCalShowEvent"
        Me.chkCalShowEvent.Size = New System.Drawing.Size(233, 17)
        Me.chkCalShowEvent.TabIndex = 4
        Me.chkCalShowEvent.Text = "علامتگذاری روزهایی که دارای رویداد هستند."
        Me.chkCalShowEvent.UseVisualStyleBackColor = True
        '
        'chkCalShowIrani
        '
        Me.chkCalShowIrani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalShowIrani.AutoSize = True
        Me.chkCalShowIrani.Location = New System.Drawing.Point(177, 180)
        Me.chkCalShowIrani.Name = "chkCalShowIrani"
        Me.chkCalShowIrani.Size = New System.Drawing.Size(179, 17)
        Me.chkCalShowIrani.TabIndex = 8
        Me.chkCalShowIrani.Text = "محاسبه رویدادهای باستانی ایران"
        Me.chkCalShowIrani.UseVisualStyleBackColor = True
        '
        'chkCalShowMelli
        '
        Me.chkCalShowMelli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalShowMelli.AutoSize = True
        Me.chkCalShowMelli.Location = New System.Drawing.Point(223, 105)
        Me.chkCalShowMelli.Name = "chkCalShowMelli"
        Me.chkCalShowMelli.Size = New System.Drawing.Size(133, 17)
        Me.chkCalShowMelli.TabIndex = 5
        Me.chkCalShowMelli.Text = "محاسبه رویدادهای ملی"
        Me.chkCalShowMelli.UseVisualStyleBackColor = True
        '
        'chkCalShowJahani
        '
        Me.chkCalShowJahani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalShowJahani.AutoSize = True
        Me.chkCalShowJahani.Location = New System.Drawing.Point(210, 155)
        Me.chkCalShowJahani.Name = "chkCalShowJahani"
        Me.chkCalShowJahani.Size = New System.Drawing.Size(146, 17)
        Me.chkCalShowJahani.TabIndex = 7
        Me.chkCalShowJahani.Text = "محاسبه رویدادهای جهانی"
        Me.chkCalShowJahani.UseVisualStyleBackColor = True
        '
        'chkCalShowMazhabi
        '
        Me.chkCalShowMazhabi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCalShowMazhabi.AutoSize = True
        Me.chkCalShowMazhabi.Location = New System.Drawing.Point(210, 130)
        Me.chkCalShowMazhabi.Name = "chkCalShowMazhabi"
        Me.chkCalShowMazhabi.Size = New System.Drawing.Size(146, 17)
        Me.chkCalShowMazhabi.TabIndex = 6
        Me.chkCalShowMazhabi.Text = "محاسبه رویدادهای مذهبی"
        Me.chkCalShowMazhabi.UseVisualStyleBackColor = True
        '
        'grpMonthCalDetails
        '
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowTask)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowHijri)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowGreg)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowOughat)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowIrani)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowJahani)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowMazhabi)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowMemo)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowMelli)
        Me.grpMonthCalDetails.Controls.Add(Me.chkDetailsShowJalali)
        Me.grpMonthCalDetails.Location = New System.Drawing.Point(5, 5)
        Me.grpMonthCalDetails.Margin = New System.Windows.Forms.Padding(7)
        Me.grpMonthCalDetails.Name = "grpMonthCalDetails"
        Me.grpMonthCalDetails.Size = New System.Drawing.Size(390, 406)
        Me.grpMonthCalDetails.TabIndex = 8
        Me.grpMonthCalDetails.TabStop = False
        Me.grpMonthCalDetails.Text = "جزئیات روز و ماه"
        Me.grpMonthCalDetails.Visible = False
        '
        'chkDetailsShowTask
        '
        Me.chkDetailsShowTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowTask.AutoSize = True
        Me.chkDetailsShowTask.Location = New System.Drawing.Point(289, 224)
        Me.chkDetailsShowTask.Name = "chkDetailsShowTask"
        Me.chkDetailsShowTask.Size = New System.Drawing.Size(85, 17)
        Me.chkDetailsShowTask.TabIndex = 17
        Me.chkDetailsShowTask.Text = "نمایش وظایف"
        Me.chkDetailsShowTask.UseVisualStyleBackColor = True
        '
        'chkDetailsShowHijri
        '
        Me.chkDetailsShowHijri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowHijri.AutoSize = True
        Me.chkDetailsShowHijri.Location = New System.Drawing.Point(294, 74)
        Me.chkDetailsShowHijri.Name = "chkDetailsShowHijri"
        Me.chkDetailsShowHijri.Size = New System.Drawing.Size(80, 17)
        Me.chkDetailsShowHijri.TabIndex = 11
        Me.chkDetailsShowHijri.Text = "تاریخ قمری"
        Me.chkDetailsShowHijri.UseVisualStyleBackColor = True
        '
        'chkDetailsShowGreg
        '
        Me.chkDetailsShowGreg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowGreg.AutoSize = True
        Me.chkDetailsShowGreg.Location = New System.Drawing.Point(289, 49)
        Me.chkDetailsShowGreg.Name = "chkDetailsShowGreg"
        Me.chkDetailsShowGreg.Size = New System.Drawing.Size(85, 17)
        Me.chkDetailsShowGreg.TabIndex = 10
        Me.chkDetailsShowGreg.Text = "تاریخ میلادی"
        Me.chkDetailsShowGreg.UseVisualStyleBackColor = True
        '
        'chkDetailsShowOughat
        '
        Me.chkDetailsShowOughat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowOughat.AutoSize = True
        Me.chkDetailsShowOughat.Location = New System.Drawing.Point(258, 249)
        Me.chkDetailsShowOughat.Name = "chkDetailsShowOughat"
        Me.chkDetailsShowOughat.Size = New System.Drawing.Size(116, 17)
        Me.chkDetailsShowOughat.TabIndex = 18
        Me.chkDetailsShowOughat.Text = "نمایش اوقات شرعی"
        Me.chkDetailsShowOughat.UseVisualStyleBackColor = True
        '
        'chkDetailsShowIrani
        '
        Me.chkDetailsShowIrani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowIrani.AutoSize = True
        Me.chkDetailsShowIrani.Location = New System.Drawing.Point(203, 174)
        Me.chkDetailsShowIrani.Name = "chkDetailsShowIrani"
        Me.chkDetailsShowIrani.Size = New System.Drawing.Size(171, 17)
        Me.chkDetailsShowIrani.TabIndex = 15
        Me.chkDetailsShowIrani.Text = "نمایش رویدادهای باستانی ایران"
        Me.chkDetailsShowIrani.UseVisualStyleBackColor = True
        '
        'chkDetailsShowJahani
        '
        Me.chkDetailsShowJahani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowJahani.AutoSize = True
        Me.chkDetailsShowJahani.Location = New System.Drawing.Point(236, 149)
        Me.chkDetailsShowJahani.Name = "chkDetailsShowJahani"
        Me.chkDetailsShowJahani.Size = New System.Drawing.Size(138, 17)
        Me.chkDetailsShowJahani.TabIndex = 14
        Me.chkDetailsShowJahani.Text = "نمایش رویدادهای جهانی"
        Me.chkDetailsShowJahani.UseVisualStyleBackColor = True
        '
        'chkDetailsShowMazhabi
        '
        Me.chkDetailsShowMazhabi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowMazhabi.AutoSize = True
        Me.chkDetailsShowMazhabi.Location = New System.Drawing.Point(236, 124)
        Me.chkDetailsShowMazhabi.Name = "chkDetailsShowMazhabi"
        Me.chkDetailsShowMazhabi.Size = New System.Drawing.Size(138, 17)
        Me.chkDetailsShowMazhabi.TabIndex = 13
        Me.chkDetailsShowMazhabi.Text = "نمایش رویدادهای مذهبی"
        Me.chkDetailsShowMazhabi.UseVisualStyleBackColor = True
        '
        'chkDetailsShowMemo
        '
        Me.chkDetailsShowMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowMemo.AutoSize = True
        Me.chkDetailsShowMemo.Location = New System.Drawing.Point(220, 199)
        Me.chkDetailsShowMemo.Name = "chkDetailsShowMemo"
        Me.chkDetailsShowMemo.Size = New System.Drawing.Size(154, 17)
        Me.chkDetailsShowMemo.TabIndex = 16
        Me.chkDetailsShowMemo.Text = "نمایش لیست یادداشتهای ماه"
        Me.chkDetailsShowMemo.UseVisualStyleBackColor = True
        '
        'chkDetailsShowMelli
        '
        Me.chkDetailsShowMelli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowMelli.AutoSize = True
        Me.chkDetailsShowMelli.Location = New System.Drawing.Point(249, 99)
        Me.chkDetailsShowMelli.Name = "chkDetailsShowMelli"
        Me.chkDetailsShowMelli.Size = New System.Drawing.Size(125, 17)
        Me.chkDetailsShowMelli.TabIndex = 12
        Me.chkDetailsShowMelli.Text = "نمایش رویدادهای ملی"
        Me.chkDetailsShowMelli.UseVisualStyleBackColor = True
        '
        'chkDetailsShowJalali
        '
        Me.chkDetailsShowJalali.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDetailsShowJalali.AutoSize = True
        Me.chkDetailsShowJalali.Location = New System.Drawing.Point(274, 24)
        Me.chkDetailsShowJalali.Name = "chkDetailsShowJalali"
        Me.chkDetailsShowJalali.Size = New System.Drawing.Size(100, 17)
        Me.chkDetailsShowJalali.TabIndex = 9
        Me.chkDetailsShowJalali.Text = "تاریخ خورشیدی"
        Me.chkDetailsShowJalali.UseVisualStyleBackColor = True
        '
        'grpContentLoadBackup
        '
        Me.grpContentLoadBackup.Controls.Add(Me.btnOkLoadBackUp)
        Me.grpContentLoadBackup.Controls.Add(Me.chkLoadBackupCities)
        Me.grpContentLoadBackup.Controls.Add(Me.chkLoadBackupTask)
        Me.grpContentLoadBackup.Controls.Add(Me.chkLoadBackupMemo)
        Me.grpContentLoadBackup.Controls.Add(Me.chkLoadBackupEvent)
        Me.grpContentLoadBackup.Controls.Add(Me.btnLoadBackup)
        Me.grpContentLoadBackup.Controls.Add(Me.Label12)
        Me.grpContentLoadBackup.Location = New System.Drawing.Point(5, 5)
        Me.grpContentLoadBackup.Margin = New System.Windows.Forms.Padding(5)
        Me.grpContentLoadBackup.Name = "grpContentLoadBackup"
        Me.grpContentLoadBackup.Size = New System.Drawing.Size(390, 406)
        Me.grpContentLoadBackup.TabIndex = 12
        Me.grpContentLoadBackup.TabStop = False
        Me.grpContentLoadBackup.Text = "بارگذاری پشتیبان"
        Me.grpContentLoadBackup.Visible = False
        '
        'btnOkLoadBackUp
        '
        Me.btnOkLoadBackUp.Enabled = False
        Me.btnOkLoadBackUp.Location = New System.Drawing.Point(6, 122)
        Me.btnOkLoadBackUp.Name = "btnOkLoadBackUp"
        Me.btnOkLoadBackUp.Size = New System.Drawing.Size(52, 23)
        Me.btnOkLoadBackUp.TabIndex = 18
        Me.btnOkLoadBackUp.Text = "تایید"
        Me.btnOkLoadBackUp.UseVisualStyleBackColor = True
        '
        'chkLoadBackupCities
        '
        Me.chkLoadBackupCities.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLoadBackupCities.AutoSize = True
        Me.chkLoadBackupCities.Enabled = False
        Me.chkLoadBackupCities.Location = New System.Drawing.Point(27, 95)
        Me.chkLoadBackupCities.Name = "chkLoadBackupCities"
        Me.chkLoadBackupCities.Size = New System.Drawing.Size(57, 17)
        Me.chkLoadBackupCities.TabIndex = 17
        Me.chkLoadBackupCities.Text = "شهرها"
        Me.chkLoadBackupCities.UseVisualStyleBackColor = True
        '
        'chkLoadBackupTask
        '
        Me.chkLoadBackupTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLoadBackupTask.AutoSize = True
        Me.chkLoadBackupTask.Enabled = False
        Me.chkLoadBackupTask.Location = New System.Drawing.Point(118, 95)
        Me.chkLoadBackupTask.Name = "chkLoadBackupTask"
        Me.chkLoadBackupTask.Size = New System.Drawing.Size(56, 17)
        Me.chkLoadBackupTask.TabIndex = 16
        Me.chkLoadBackupTask.Text = "وظایف"
        Me.chkLoadBackupTask.UseVisualStyleBackColor = True
        '
        'chkLoadBackupMemo
        '
        Me.chkLoadBackupMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLoadBackupMemo.AutoSize = True
        Me.chkLoadBackupMemo.Enabled = False
        Me.chkLoadBackupMemo.Location = New System.Drawing.Point(209, 95)
        Me.chkLoadBackupMemo.Name = "chkLoadBackupMemo"
        Me.chkLoadBackupMemo.Size = New System.Drawing.Size(70, 17)
        Me.chkLoadBackupMemo.TabIndex = 15
        Me.chkLoadBackupMemo.Text = "یادداشتها"
        Me.chkLoadBackupMemo.UseVisualStyleBackColor = True
        '
        'chkLoadBackupEvent
        '
        Me.chkLoadBackupEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLoadBackupEvent.AutoSize = True
        Me.chkLoadBackupEvent.Enabled = False
        Me.chkLoadBackupEvent.Location = New System.Drawing.Point(313, 95)
        Me.chkLoadBackupEvent.Name = "chkLoadBackupEvent"
        Me.chkLoadBackupEvent.Size = New System.Drawing.Size(65, 17)
        Me.chkLoadBackupEvent.TabIndex = 14
        Me.chkLoadBackupEvent.Text = "رویدادها"
        Me.chkLoadBackupEvent.UseVisualStyleBackColor = True
        '
        'btnLoadBackup
        '
        Me.btnLoadBackup.Location = New System.Drawing.Point(279, 53)
        Me.btnLoadBackup.Name = "btnLoadBackup"
        Me.btnLoadBackup.Size = New System.Drawing.Size(100, 30)
        Me.btnLoadBackup.TabIndex = 13
        Me.btnLoadBackup.Text = "بارگذاری پشتیبان"
        Me.btnLoadBackup.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label12.Location = New System.Drawing.Point(6, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(376, 64)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "با کلیک روی ""بارگذاری پشتیبان"" پشتیبان ذخیره شده را بارگذاری کرده و پس از انتخاب ا" & _
            "طلاعات مورد نیاز روی ""تایید"" کلیک کنید."
        '
        'grpContentSaveBackup
        '
        Me.grpContentSaveBackup.Controls.Add(Me.chkSaveBackupCities)
        Me.grpContentSaveBackup.Controls.Add(Me.chkSaveBackupTask)
        Me.grpContentSaveBackup.Controls.Add(Me.chkSaveBackupMemo)
        Me.grpContentSaveBackup.Controls.Add(Me.chkSaveBackupEvent)
        Me.grpContentSaveBackup.Controls.Add(Me.btnShowSaveBackup)
        Me.grpContentSaveBackup.Controls.Add(Me.Label10)
        Me.grpContentSaveBackup.Location = New System.Drawing.Point(5, 5)
        Me.grpContentSaveBackup.Margin = New System.Windows.Forms.Padding(5)
        Me.grpContentSaveBackup.Name = "grpContentSaveBackup"
        Me.grpContentSaveBackup.Size = New System.Drawing.Size(390, 406)
        Me.grpContentSaveBackup.TabIndex = 6
        Me.grpContentSaveBackup.TabStop = False
        Me.grpContentSaveBackup.Text = "ذخیره پشتیبان"
        Me.grpContentSaveBackup.Visible = False
        '
        'chkSaveBackupCities
        '
        Me.chkSaveBackupCities.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSaveBackupCities.AutoSize = True
        Me.chkSaveBackupCities.Location = New System.Drawing.Point(27, 68)
        Me.chkSaveBackupCities.Name = "chkSaveBackupCities"
        Me.chkSaveBackupCities.Size = New System.Drawing.Size(57, 17)
        Me.chkSaveBackupCities.TabIndex = 3
        Me.chkSaveBackupCities.Text = "شهرها"
        Me.chkSaveBackupCities.UseVisualStyleBackColor = True
        '
        'chkSaveBackupTask
        '
        Me.chkSaveBackupTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSaveBackupTask.AutoSize = True
        Me.chkSaveBackupTask.Location = New System.Drawing.Point(118, 68)
        Me.chkSaveBackupTask.Name = "chkSaveBackupTask"
        Me.chkSaveBackupTask.Size = New System.Drawing.Size(56, 17)
        Me.chkSaveBackupTask.TabIndex = 2
        Me.chkSaveBackupTask.Text = "وظایف"
        Me.chkSaveBackupTask.UseVisualStyleBackColor = True
        '
        'chkSaveBackupMemo
        '
        Me.chkSaveBackupMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSaveBackupMemo.AutoSize = True
        Me.chkSaveBackupMemo.Location = New System.Drawing.Point(207, 68)
        Me.chkSaveBackupMemo.Name = "chkSaveBackupMemo"
        Me.chkSaveBackupMemo.Size = New System.Drawing.Size(70, 17)
        Me.chkSaveBackupMemo.TabIndex = 1
        Me.chkSaveBackupMemo.Text = "یادداشتها"
        Me.chkSaveBackupMemo.UseVisualStyleBackColor = True
        '
        'chkSaveBackupEvent
        '
        Me.chkSaveBackupEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSaveBackupEvent.AutoSize = True
        Me.chkSaveBackupEvent.Location = New System.Drawing.Point(309, 68)
        Me.chkSaveBackupEvent.Name = "chkSaveBackupEvent"
        Me.chkSaveBackupEvent.Size = New System.Drawing.Size(65, 17)
        Me.chkSaveBackupEvent.TabIndex = 0
        Me.chkSaveBackupEvent.Text = "رویدادها"
        Me.chkSaveBackupEvent.UseVisualStyleBackColor = True
        '
        'btnShowSaveBackup
        '
        Me.btnShowSaveBackup.Enabled = False
        Me.btnShowSaveBackup.Location = New System.Drawing.Point(6, 101)
        Me.btnShowSaveBackup.Name = "btnShowSaveBackup"
        Me.btnShowSaveBackup.Size = New System.Drawing.Size(100, 30)
        Me.btnShowSaveBackup.TabIndex = 4
        Me.btnShowSaveBackup.Text = "ذخیره پشتیبان"
        Me.btnShowSaveBackup.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label10.Location = New System.Drawing.Point(6, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(378, 33)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "اطلاعاتی را که قصد دارید از آنها پشتیبان بگیرید علامت زده و روی ""ذخیره پشتیبان"" کلی" & _
            "ک کنید."
        '
        'grpContentSounds
        '
        Me.grpContentSounds.Controls.Add(Me.btnSelectDoaFile)
        Me.grpContentSounds.Controls.Add(Me.btnSelectAlarmFile)
        Me.grpContentSounds.Controls.Add(Me.btnSelectAzanFile)
        Me.grpContentSounds.Controls.Add(Me.txtDoaFilePath)
        Me.grpContentSounds.Controls.Add(Me.txtAlarmFilePath)
        Me.grpContentSounds.Controls.Add(Me.txtAzanFilePath)
        Me.grpContentSounds.Controls.Add(Me.chkSoundAlarmHas)
        Me.grpContentSounds.Controls.Add(Me.chkSoundDoaHas)
        Me.grpContentSounds.Controls.Add(Me.chkSoundAzanHas)
        Me.grpContentSounds.Controls.Add(Me.Label18)
        Me.grpContentSounds.Controls.Add(Me.Label7)
        Me.grpContentSounds.Controls.Add(Me.Label6)
        Me.grpContentSounds.Location = New System.Drawing.Point(5, 5)
        Me.grpContentSounds.Margin = New System.Windows.Forms.Padding(5)
        Me.grpContentSounds.Name = "grpContentSounds"
        Me.grpContentSounds.Size = New System.Drawing.Size(390, 406)
        Me.grpContentSounds.TabIndex = 1
        Me.grpContentSounds.TabStop = False
        Me.grpContentSounds.Text = "صداها"
        Me.grpContentSounds.Visible = False
        '
        'btnSelectDoaFile
        '
        Me.btnSelectDoaFile.Location = New System.Drawing.Point(6, 143)
        Me.btnSelectDoaFile.Name = "btnSelectDoaFile"
        Me.btnSelectDoaFile.Size = New System.Drawing.Size(32, 23)
        Me.btnSelectDoaFile.TabIndex = 11
        Me.btnSelectDoaFile.Text = "..."
        Me.btnSelectDoaFile.UseVisualStyleBackColor = True
        '
        'btnSelectAlarmFile
        '
        Me.btnSelectAlarmFile.Location = New System.Drawing.Point(6, 240)
        Me.btnSelectAlarmFile.Name = "btnSelectAlarmFile"
        Me.btnSelectAlarmFile.Size = New System.Drawing.Size(32, 23)
        Me.btnSelectAlarmFile.TabIndex = 13
        Me.btnSelectAlarmFile.Text = "..."
        Me.btnSelectAlarmFile.UseVisualStyleBackColor = True
        '
        'btnSelectAzanFile
        '
        Me.btnSelectAzanFile.Location = New System.Drawing.Point(6, 42)
        Me.btnSelectAzanFile.Name = "btnSelectAzanFile"
        Me.btnSelectAzanFile.Size = New System.Drawing.Size(32, 23)
        Me.btnSelectAzanFile.TabIndex = 9
        Me.btnSelectAzanFile.Text = "..."
        Me.btnSelectAzanFile.UseVisualStyleBackColor = True
        '
        'txtDoaFilePath
        '
        Me.txtDoaFilePath.Location = New System.Drawing.Point(44, 143)
        Me.txtDoaFilePath.Name = "txtDoaFilePath"
        Me.txtDoaFilePath.ReadOnly = True
        Me.txtDoaFilePath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDoaFilePath.Size = New System.Drawing.Size(320, 21)
        Me.txtDoaFilePath.TabIndex = 12
        '
        'txtAlarmFilePath
        '
        Me.txtAlarmFilePath.Location = New System.Drawing.Point(44, 242)
        Me.txtAlarmFilePath.Name = "txtAlarmFilePath"
        Me.txtAlarmFilePath.ReadOnly = True
        Me.txtAlarmFilePath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmFilePath.Size = New System.Drawing.Size(320, 21)
        Me.txtAlarmFilePath.TabIndex = 14
        '
        'txtAzanFilePath
        '
        Me.txtAzanFilePath.Location = New System.Drawing.Point(44, 42)
        Me.txtAzanFilePath.Name = "txtAzanFilePath"
        Me.txtAzanFilePath.ReadOnly = True
        Me.txtAzanFilePath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAzanFilePath.Size = New System.Drawing.Size(320, 21)
        Me.txtAzanFilePath.TabIndex = 10
        '
        'chkSoundAlarmHas
        '
        Me.chkSoundAlarmHas.AutoSize = True
        Me.chkSoundAlarmHas.Checked = True
        Me.chkSoundAlarmHas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundAlarmHas.Location = New System.Drawing.Point(262, 269)
        Me.chkSoundAlarmHas.Name = "chkSoundAlarmHas"
        Me.chkSoundAlarmHas.Size = New System.Drawing.Size(97, 17)
        Me.chkSoundAlarmHas.TabIndex = 8
        Me.chkSoundAlarmHas.Text = "صدا داشته باشد"
        Me.chkSoundAlarmHas.UseVisualStyleBackColor = True
        '
        'chkSoundDoaHas
        '
        Me.chkSoundDoaHas.AutoSize = True
        Me.chkSoundDoaHas.Checked = True
        Me.chkSoundDoaHas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundDoaHas.Location = New System.Drawing.Point(262, 170)
        Me.chkSoundDoaHas.Name = "chkSoundDoaHas"
        Me.chkSoundDoaHas.Size = New System.Drawing.Size(97, 17)
        Me.chkSoundDoaHas.TabIndex = 5
        Me.chkSoundDoaHas.Text = "صدا داشته باشد"
        Me.chkSoundDoaHas.UseVisualStyleBackColor = True
        '
        'chkSoundAzanHas
        '
        Me.chkSoundAzanHas.AutoSize = True
        Me.chkSoundAzanHas.Checked = True
        Me.chkSoundAzanHas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoundAzanHas.Location = New System.Drawing.Point(262, 69)
        Me.chkSoundAzanHas.Name = "chkSoundAzanHas"
        Me.chkSoundAzanHas.Size = New System.Drawing.Size(97, 17)
        Me.chkSoundAzanHas.TabIndex = 2
        Me.chkSoundAzanHas.Text = "صدا داشته باشد"
        Me.chkSoundAzanHas.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(241, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(136, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "فایل صوتی دعای قبل از اذان"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(284, 226)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "فایل صوتی هشدار"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(299, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "فایل صوتی اذان"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(12, 433)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(100, 30)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "تایید"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(127, 433)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "بازگشت"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'trvOptionList
        '
        Me.trvOptionList.HideSelection = False
        Me.trvOptionList.HotTracking = True
        Me.trvOptionList.Location = New System.Drawing.Point(411, 11)
        Me.trvOptionList.Name = "trvOptionList"
        TreeNode1.Name = "Node6"
        TreeNode1.Text = "تنظیم تاریخ قمری"
        TreeNode2.Name = "Node7"
        TreeNode2.Text = "آیکون System Tray"
        TreeNode3.Name = "Node0"
        TreeNode3.Text = "عمومی"
        TreeNode4.Name = "Node1"
        TreeNode4.Text = "تقویم رومیزی"
        TreeNode5.Name = "Node11"
        TreeNode5.Text = "محاسبات"
        TreeNode6.Name = "Node12"
        TreeNode6.Text = "مدیریت شهرها"
        TreeNode7.Name = "Node3"
        TreeNode7.Text = "اوقات شرعی"
        TreeNode8.Name = "Node13"
        TreeNode8.Text = "روزهای تقویم"
        TreeNode9.Name = "Node14"
        TreeNode9.Text = "جزئیات روز و ماه"
        TreeNode10.Name = "Node4"
        TreeNode10.Text = "تقویم ماهانه"
        TreeNode11.Name = "Node0"
        TreeNode11.Text = "محافظ صفحه نمایش"
        TreeNode12.Name = "Node15"
        TreeNode12.Text = "صداها"
        TreeNode13.Name = "Node16"
        TreeNode13.Text = "ذخیره پشتیبان"
        TreeNode14.Name = "Node0"
        TreeNode14.Text = "بارگذاری پشتیبان"
        TreeNode15.Name = "Node5"
        TreeNode15.Text = "محتویات"
        Me.trvOptionList.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4, TreeNode7, TreeNode10, TreeNode15})
        Me.trvOptionList.PathSeparator = "|"
        Me.trvOptionList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.trvOptionList.RightToLeftLayout = True
        Me.trvOptionList.Size = New System.Drawing.Size(158, 416)
        Me.trvOptionList.TabIndex = 3
        '
        'panelGeneral
        '
        Me.panelGeneral.Controls.Add(Me.grpAdjustHijri)
        Me.panelGeneral.Controls.Add(Me.grpSystemTray)
        Me.panelGeneral.Location = New System.Drawing.Point(12, 11)
        Me.panelGeneral.Name = "panelGeneral"
        Me.panelGeneral.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelGeneral.Size = New System.Drawing.Size(400, 416)
        Me.panelGeneral.TabIndex = 4
        '
        'panelDeskCal
        '
        Me.panelDeskCal.Controls.Add(Me.grpDeskCalGeneral)
        Me.panelDeskCal.Location = New System.Drawing.Point(12, 11)
        Me.panelDeskCal.Name = "panelDeskCal"
        Me.panelDeskCal.Size = New System.Drawing.Size(400, 416)
        Me.panelDeskCal.TabIndex = 6
        Me.panelDeskCal.Visible = False
        '
        'grpDeskCalGeneral
        '
        Me.grpDeskCalGeneral.Controls.Add(Me.GroupBox3)
        Me.grpDeskCalGeneral.Controls.Add(Me.GroupBox1)
        Me.grpDeskCalGeneral.Controls.Add(Me.GroupBox2)
        Me.grpDeskCalGeneral.Controls.Add(Me.GroupBox5)
        Me.grpDeskCalGeneral.Location = New System.Drawing.Point(5, 5)
        Me.grpDeskCalGeneral.Name = "grpDeskCalGeneral"
        Me.grpDeskCalGeneral.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpDeskCalGeneral.Size = New System.Drawing.Size(390, 406)
        Me.grpDeskCalGeneral.TabIndex = 25
        Me.grpDeskCalGeneral.TabStop = False
        Me.grpDeskCalGeneral.Text = "تقویم رومیزی - عمومی"
        Me.grpDeskCalGeneral.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.nudDeskCalMaxShowTask)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Location = New System.Drawing.Point(204, 257)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(175, 69)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "وظایف"
        '
        'nudDeskCalMaxShowTask
        '
        Me.nudDeskCalMaxShowTask.Location = New System.Drawing.Point(12, 35)
        Me.nudDeskCalMaxShowTask.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudDeskCalMaxShowTask.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDeskCalMaxShowTask.Name = "nudDeskCalMaxShowTask"
        Me.nudDeskCalMaxShowTask.Size = New System.Drawing.Size(49, 21)
        Me.nudDeskCalMaxShowTask.TabIndex = 19
        Me.nudDeskCalMaxShowTask.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(35, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(129, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "حداکثر ارتفاع لیست وظایف"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkDeskCalShowHijriDate)
        Me.GroupBox1.Controls.Add(Me.chkDeskCalShowGregDate)
        Me.GroupBox1.Location = New System.Drawing.Point(204, 172)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 69)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "نمایش تاریخ"
        '
        'chkDeskCalShowHijriDate
        '
        Me.chkDeskCalShowHijriDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowHijriDate.AutoSize = True
        Me.chkDeskCalShowHijriDate.Location = New System.Drawing.Point(52, 20)
        Me.chkDeskCalShowHijriDate.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowHijriDate.Name = "chkDeskCalShowHijriDate"
        Me.chkDeskCalShowHijriDate.Size = New System.Drawing.Size(109, 17)
        Me.chkDeskCalShowHijriDate.TabIndex = 8
        Me.chkDeskCalShowHijriDate.Text = "نمایش تاریخ قمری"
        Me.chkDeskCalShowHijriDate.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowGregDate
        '
        Me.chkDeskCalShowGregDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowGregDate.AutoSize = True
        Me.chkDeskCalShowGregDate.Location = New System.Drawing.Point(47, 41)
        Me.chkDeskCalShowGregDate.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowGregDate.Name = "chkDeskCalShowGregDate"
        Me.chkDeskCalShowGregDate.Size = New System.Drawing.Size(114, 17)
        Me.chkDeskCalShowGregDate.TabIndex = 9
        Me.chkDeskCalShowGregDate.Text = "نمایش تاریخ میلادی"
        Me.chkDeskCalShowGregDate.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowImsak)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowAzanSob)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowTolou)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowAzanZohr)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowGhoroub)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowMidNight)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowAzanIsha)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowAzanAsr)
        Me.GroupBox2.Controls.Add(Me.chkDeskCalShowAzanMaghreb)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 26)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(175, 215)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "نمایش اوقات شرعی"
        '
        'chkDeskCalShowImsak
        '
        Me.chkDeskCalShowImsak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowImsak.AutoSize = True
        Me.chkDeskCalShowImsak.Location = New System.Drawing.Point(107, 20)
        Me.chkDeskCalShowImsak.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowImsak.Name = "chkDeskCalShowImsak"
        Me.chkDeskCalShowImsak.Size = New System.Drawing.Size(54, 17)
        Me.chkDeskCalShowImsak.TabIndex = 10
        Me.chkDeskCalShowImsak.Text = "امساک"
        Me.chkDeskCalShowImsak.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowAzanSob
        '
        Me.chkDeskCalShowAzanSob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowAzanSob.AutoSize = True
        Me.chkDeskCalShowAzanSob.Location = New System.Drawing.Point(114, 41)
        Me.chkDeskCalShowAzanSob.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowAzanSob.Name = "chkDeskCalShowAzanSob"
        Me.chkDeskCalShowAzanSob.Size = New System.Drawing.Size(47, 17)
        Me.chkDeskCalShowAzanSob.TabIndex = 11
        Me.chkDeskCalShowAzanSob.Text = "صبح"
        Me.chkDeskCalShowAzanSob.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowTolou
        '
        Me.chkDeskCalShowTolou.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowTolou.AutoSize = True
        Me.chkDeskCalShowTolou.Location = New System.Drawing.Point(83, 62)
        Me.chkDeskCalShowTolou.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowTolou.Name = "chkDeskCalShowTolou"
        Me.chkDeskCalShowTolou.Size = New System.Drawing.Size(78, 17)
        Me.chkDeskCalShowTolou.TabIndex = 12
        Me.chkDeskCalShowTolou.Text = "طلوع آفتاب"
        Me.chkDeskCalShowTolou.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowAzanZohr
        '
        Me.chkDeskCalShowAzanZohr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowAzanZohr.AutoSize = True
        Me.chkDeskCalShowAzanZohr.Location = New System.Drawing.Point(117, 83)
        Me.chkDeskCalShowAzanZohr.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowAzanZohr.Name = "chkDeskCalShowAzanZohr"
        Me.chkDeskCalShowAzanZohr.Size = New System.Drawing.Size(44, 17)
        Me.chkDeskCalShowAzanZohr.TabIndex = 13
        Me.chkDeskCalShowAzanZohr.Text = "ظهر"
        Me.chkDeskCalShowAzanZohr.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowGhoroub
        '
        Me.chkDeskCalShowGhoroub.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowGhoroub.AutoSize = True
        Me.chkDeskCalShowGhoroub.Location = New System.Drawing.Point(80, 125)
        Me.chkDeskCalShowGhoroub.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowGhoroub.Name = "chkDeskCalShowGhoroub"
        Me.chkDeskCalShowGhoroub.Size = New System.Drawing.Size(81, 17)
        Me.chkDeskCalShowGhoroub.TabIndex = 15
        Me.chkDeskCalShowGhoroub.Text = "غروب آفتاب"
        Me.chkDeskCalShowGhoroub.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowMidNight
        '
        Me.chkDeskCalShowMidNight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowMidNight.AutoSize = True
        Me.chkDeskCalShowMidNight.Location = New System.Drawing.Point(97, 188)
        Me.chkDeskCalShowMidNight.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowMidNight.Name = "chkDeskCalShowMidNight"
        Me.chkDeskCalShowMidNight.Size = New System.Drawing.Size(64, 17)
        Me.chkDeskCalShowMidNight.TabIndex = 18
        Me.chkDeskCalShowMidNight.Text = "نیمه شب"
        Me.chkDeskCalShowMidNight.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowAzanIsha
        '
        Me.chkDeskCalShowAzanIsha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowAzanIsha.AutoSize = True
        Me.chkDeskCalShowAzanIsha.Location = New System.Drawing.Point(115, 167)
        Me.chkDeskCalShowAzanIsha.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowAzanIsha.Name = "chkDeskCalShowAzanIsha"
        Me.chkDeskCalShowAzanIsha.Size = New System.Drawing.Size(46, 17)
        Me.chkDeskCalShowAzanIsha.TabIndex = 17
        Me.chkDeskCalShowAzanIsha.Text = "عشا"
        Me.chkDeskCalShowAzanIsha.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowAzanAsr
        '
        Me.chkDeskCalShowAzanAsr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowAzanAsr.AutoSize = True
        Me.chkDeskCalShowAzanAsr.Location = New System.Drawing.Point(114, 104)
        Me.chkDeskCalShowAzanAsr.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowAzanAsr.Name = "chkDeskCalShowAzanAsr"
        Me.chkDeskCalShowAzanAsr.Size = New System.Drawing.Size(47, 17)
        Me.chkDeskCalShowAzanAsr.TabIndex = 14
        Me.chkDeskCalShowAzanAsr.Text = "عصر"
        Me.chkDeskCalShowAzanAsr.UseVisualStyleBackColor = True
        '
        'chkDeskCalShowAzanMaghreb
        '
        Me.chkDeskCalShowAzanMaghreb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeskCalShowAzanMaghreb.AutoSize = True
        Me.chkDeskCalShowAzanMaghreb.Location = New System.Drawing.Point(111, 146)
        Me.chkDeskCalShowAzanMaghreb.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeskCalShowAzanMaghreb.Name = "chkDeskCalShowAzanMaghreb"
        Me.chkDeskCalShowAzanMaghreb.Size = New System.Drawing.Size(50, 17)
        Me.chkDeskCalShowAzanMaghreb.TabIndex = 16
        Me.chkDeskCalShowAzanMaghreb.Text = "مغرب"
        Me.chkDeskCalShowAzanMaghreb.UseVisualStyleBackColor = True
        '
        'panelOughat
        '
        Me.panelOughat.Controls.Add(Me.cmbCities)
        Me.panelOughat.Controls.Add(Me.Label1)
        Me.panelOughat.Controls.Add(Me.grpOughatGeneral)
        Me.panelOughat.Controls.Add(Me.grpOughatManageCities)
        Me.panelOughat.Location = New System.Drawing.Point(12, 11)
        Me.panelOughat.Name = "panelOughat"
        Me.panelOughat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelOughat.Size = New System.Drawing.Size(400, 416)
        Me.panelOughat.TabIndex = 7
        Me.panelOughat.Visible = False
        '
        'grpOughatGeneral
        '
        Me.grpOughatGeneral.Controls.Add(Me.grpAzanDoa)
        Me.grpOughatGeneral.Controls.Add(Me.cmbMidNightCalcMethod)
        Me.grpOughatGeneral.Controls.Add(Me.txtOughatImsakAngle)
        Me.grpOughatGeneral.Controls.Add(Me.lblOughatImsakAngle)
        Me.grpOughatGeneral.Controls.Add(Me.btnOughatSaveCostumMethod)
        Me.grpOughatGeneral.Controls.Add(Me.txtOughatMaghribAngle)
        Me.grpOughatGeneral.Controls.Add(Me.txtOughatFajrAngle)
        Me.grpOughatGeneral.Controls.Add(Me.txtOughatIshaAngle)
        Me.grpOughatGeneral.Controls.Add(Me.lnkPrayTimes)
        Me.grpOughatGeneral.Controls.Add(Me.chkUseDayLightSaving)
        Me.grpOughatGeneral.Controls.Add(Me.Label22)
        Me.grpOughatGeneral.Controls.Add(Me.Label17)
        Me.grpOughatGeneral.Controls.Add(Me.cmbTimeZone)
        Me.grpOughatGeneral.Controls.Add(Me.lblOughatIshaAngle)
        Me.grpOughatGeneral.Controls.Add(Me.lblOughatMaghribAngle)
        Me.grpOughatGeneral.Controls.Add(Me.lblOughatFajrAngle)
        Me.grpOughatGeneral.Controls.Add(Me.Label13)
        Me.grpOughatGeneral.Controls.Add(Me.cmbAsrCalcMethod)
        Me.grpOughatGeneral.Controls.Add(Me.Label21)
        Me.grpOughatGeneral.Controls.Add(Me.Label14)
        Me.grpOughatGeneral.Controls.Add(Me.cmbOughatCalcMethod)
        Me.grpOughatGeneral.Location = New System.Drawing.Point(5, 40)
        Me.grpOughatGeneral.Name = "grpOughatGeneral"
        Me.grpOughatGeneral.Size = New System.Drawing.Size(390, 371)
        Me.grpOughatGeneral.TabIndex = 6
        Me.grpOughatGeneral.TabStop = False
        Me.grpOughatGeneral.Text = "روش محاسبات اوقات شرعی"
        Me.grpOughatGeneral.Visible = False
        '
        'grpAzanDoa
        '
        Me.grpAzanDoa.Controls.Add(Me.btnSetDefaultAzan)
        Me.grpAzanDoa.Controls.Add(Me.btnSetDefaultDoa)
        Me.grpAzanDoa.Controls.Add(Me.btnBrowseAzan)
        Me.grpAzanDoa.Controls.Add(Me.btnBrowseDoa)
        Me.grpAzanDoa.Controls.Add(Me.txtShowAzanSoundFile)
        Me.grpAzanDoa.Controls.Add(Me.txtShowDoaSoundFile)
        Me.grpAzanDoa.Controls.Add(Me.chklistOughatAzanAlarm)
        Me.grpAzanDoa.Controls.Add(Me.cmbShowDoa)
        Me.grpAzanDoa.Controls.Add(Me.lblShowAzanSoundFile)
        Me.grpAzanDoa.Controls.Add(Me.lblShowDoaSoundFile)
        Me.grpAzanDoa.Controls.Add(Me.lblShowDoa)
        Me.grpAzanDoa.Location = New System.Drawing.Point(6, 204)
        Me.grpAzanDoa.Name = "grpAzanDoa"
        Me.grpAzanDoa.Size = New System.Drawing.Size(378, 148)
        Me.grpAzanDoa.TabIndex = 11
        Me.grpAzanDoa.TabStop = False
        Me.grpAzanDoa.Text = "پخش اذان و دعا"
        '
        'btnSetDefaultAzan
        '
        Me.btnSetDefaultAzan.Location = New System.Drawing.Point(175, 109)
        Me.btnSetDefaultAzan.Name = "btnSetDefaultAzan"
        Me.btnSetDefaultAzan.Size = New System.Drawing.Size(71, 21)
        Me.btnSetDefaultAzan.TabIndex = 16
        Me.btnSetDefaultAzan.Text = "پیش فرض"
        Me.btnSetDefaultAzan.UseVisualStyleBackColor = True
        '
        'btnSetDefaultDoa
        '
        Me.btnSetDefaultDoa.Location = New System.Drawing.Point(175, 66)
        Me.btnSetDefaultDoa.Name = "btnSetDefaultDoa"
        Me.btnSetDefaultDoa.Size = New System.Drawing.Size(71, 21)
        Me.btnSetDefaultDoa.TabIndex = 13
        Me.btnSetDefaultDoa.Text = "پیش فرض"
        Me.btnSetDefaultDoa.UseVisualStyleBackColor = True
        '
        'btnBrowseAzan
        '
        Me.btnBrowseAzan.Location = New System.Drawing.Point(143, 109)
        Me.btnBrowseAzan.Name = "btnBrowseAzan"
        Me.btnBrowseAzan.Size = New System.Drawing.Size(32, 21)
        Me.btnBrowseAzan.TabIndex = 17
        Me.btnBrowseAzan.Text = "..."
        Me.btnBrowseAzan.UseVisualStyleBackColor = True
        '
        'btnBrowseDoa
        '
        Me.btnBrowseDoa.Location = New System.Drawing.Point(143, 66)
        Me.btnBrowseDoa.Name = "btnBrowseDoa"
        Me.btnBrowseDoa.Size = New System.Drawing.Size(32, 21)
        Me.btnBrowseDoa.TabIndex = 14
        Me.btnBrowseDoa.Text = "..."
        Me.btnBrowseDoa.UseVisualStyleBackColor = True
        '
        'txtShowAzanSoundFile
        '
        Me.txtShowAzanSoundFile.Location = New System.Drawing.Point(5, 109)
        Me.txtShowAzanSoundFile.Name = "txtShowAzanSoundFile"
        Me.txtShowAzanSoundFile.ReadOnly = True
        Me.txtShowAzanSoundFile.Size = New System.Drawing.Size(135, 21)
        Me.txtShowAzanSoundFile.TabIndex = 18
        '
        'txtShowDoaSoundFile
        '
        Me.txtShowDoaSoundFile.Location = New System.Drawing.Point(5, 67)
        Me.txtShowDoaSoundFile.Name = "txtShowDoaSoundFile"
        Me.txtShowDoaSoundFile.ReadOnly = True
        Me.txtShowDoaSoundFile.Size = New System.Drawing.Size(135, 21)
        Me.txtShowDoaSoundFile.TabIndex = 15
        '
        'chklistOughatAzanAlarm
        '
        Me.chklistOughatAzanAlarm.FormattingEnabled = True
        Me.chklistOughatAzanAlarm.Items.AddRange(New Object() {"اذان صبح", "اذان ظهر", "اذان عصر", "اذان مغرب", "اذان عشا"})
        Me.chklistOughatAzanAlarm.Location = New System.Drawing.Point(252, 22)
        Me.chklistOughatAzanAlarm.Name = "chklistOughatAzanAlarm"
        Me.chklistOughatAzanAlarm.Size = New System.Drawing.Size(120, 84)
        Me.chklistOughatAzanAlarm.TabIndex = 11
        Me.chklistOughatAzanAlarm.ThreeDCheckBoxes = True
        '
        'cmbShowDoa
        '
        Me.cmbShowDoa.DropDownHeight = 200
        Me.cmbShowDoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShowDoa.FormattingEnabled = True
        Me.cmbShowDoa.IntegralHeight = False
        Me.cmbShowDoa.Items.AddRange(New Object() {"عدم پخش دعا", "1 دقیقه", "2 دقیقه", "3 دقیقه", "4 دقیقه", "5 دقیقه", "6 دقیقه", "7 دقیقه", "8 دقیقه", "9 دقیقه", "10 دقیقه", "11 دقیقه", "12 دقیقه", "13 دقیقه", "14 دقیقه", "15 دقیقه", "16 دقیقه", "17 دقیقه", "18 دقیقه", "19 دقیقه", "20 دقیقه"})
        Me.cmbShowDoa.Location = New System.Drawing.Point(6, 22)
        Me.cmbShowDoa.Name = "cmbShowDoa"
        Me.cmbShowDoa.Size = New System.Drawing.Size(134, 21)
        Me.cmbShowDoa.TabIndex = 12
        '
        'lblShowAzanSoundFile
        '
        Me.lblShowAzanSoundFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowAzanSoundFile.Location = New System.Drawing.Point(7, 93)
        Me.lblShowAzanSoundFile.Name = "lblShowAzanSoundFile"
        Me.lblShowAzanSoundFile.Size = New System.Drawing.Size(239, 13)
        Me.lblShowAzanSoundFile.TabIndex = 14
        Me.lblShowAzanSoundFile.Text = "فایل صوتی اذان"
        '
        'lblShowDoaSoundFile
        '
        Me.lblShowDoaSoundFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowDoaSoundFile.Location = New System.Drawing.Point(67, 51)
        Me.lblShowDoaSoundFile.Name = "lblShowDoaSoundFile"
        Me.lblShowDoaSoundFile.Size = New System.Drawing.Size(179, 13)
        Me.lblShowDoaSoundFile.TabIndex = 14
        Me.lblShowDoaSoundFile.Text = "فایل صوتی دعای قبل از اذان"
        '
        'lblShowDoa
        '
        Me.lblShowDoa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowDoa.AutoSize = True
        Me.lblShowDoa.Location = New System.Drawing.Point(146, 25)
        Me.lblShowDoa.Name = "lblShowDoa"
        Me.lblShowDoa.Size = New System.Drawing.Size(73, 13)
        Me.lblShowDoa.TabIndex = 14
        Me.lblShowDoa.Text = "دعا قبل از اذان"
        '
        'cmbMidNightCalcMethod
        '
        Me.cmbMidNightCalcMethod.DropDownHeight = 200
        Me.cmbMidNightCalcMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMidNightCalcMethod.FormattingEnabled = True
        Me.cmbMidNightCalcMethod.IntegralHeight = False
        Me.cmbMidNightCalcMethod.Items.AddRange(New Object() {"جعفری", "شافعی، حنفی، مالکی، حنبلی"})
        Me.cmbMidNightCalcMethod.Location = New System.Drawing.Point(11, 127)
        Me.cmbMidNightCalcMethod.Name = "cmbMidNightCalcMethod"
        Me.cmbMidNightCalcMethod.Size = New System.Drawing.Size(199, 21)
        Me.cmbMidNightCalcMethod.TabIndex = 8
        '
        'txtOughatImsakAngle
        '
        Me.txtOughatImsakAngle.Location = New System.Drawing.Point(99, 46)
        Me.txtOughatImsakAngle.Name = "txtOughatImsakAngle"
        Me.txtOughatImsakAngle.Size = New System.Drawing.Size(47, 21)
        Me.txtOughatImsakAngle.TabIndex = 3
        '
        'lblOughatImsakAngle
        '
        Me.lblOughatImsakAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOughatImsakAngle.AutoSize = True
        Me.lblOughatImsakAngle.Location = New System.Drawing.Point(152, 49)
        Me.lblOughatImsakAngle.Name = "lblOughatImsakAngle"
        Me.lblOughatImsakAngle.Size = New System.Drawing.Size(65, 13)
        Me.lblOughatImsakAngle.TabIndex = 17
        Me.lblOughatImsakAngle.Text = "زاویه امساک"
        '
        'btnOughatSaveCostumMethod
        '
        Me.btnOughatSaveCostumMethod.Location = New System.Drawing.Point(10, 71)
        Me.btnOughatSaveCostumMethod.Name = "btnOughatSaveCostumMethod"
        Me.btnOughatSaveCostumMethod.Size = New System.Drawing.Size(51, 23)
        Me.btnOughatSaveCostumMethod.TabIndex = 6
        Me.btnOughatSaveCostumMethod.Text = "ذخیره"
        Me.btnOughatSaveCostumMethod.UseVisualStyleBackColor = True
        '
        'txtOughatMaghribAngle
        '
        Me.txtOughatMaghribAngle.Location = New System.Drawing.Point(252, 73)
        Me.txtOughatMaghribAngle.Name = "txtOughatMaghribAngle"
        Me.txtOughatMaghribAngle.Size = New System.Drawing.Size(47, 21)
        Me.txtOughatMaghribAngle.TabIndex = 4
        '
        'txtOughatFajrAngle
        '
        Me.txtOughatFajrAngle.Location = New System.Drawing.Point(252, 46)
        Me.txtOughatFajrAngle.Name = "txtOughatFajrAngle"
        Me.txtOughatFajrAngle.Size = New System.Drawing.Size(47, 21)
        Me.txtOughatFajrAngle.TabIndex = 2
        '
        'txtOughatIshaAngle
        '
        Me.txtOughatIshaAngle.Location = New System.Drawing.Point(99, 73)
        Me.txtOughatIshaAngle.Name = "txtOughatIshaAngle"
        Me.txtOughatIshaAngle.Size = New System.Drawing.Size(47, 21)
        Me.txtOughatIshaAngle.TabIndex = 5
        '
        'lnkPrayTimes
        '
        Me.lnkPrayTimes.AutoSize = True
        Me.lnkPrayTimes.Location = New System.Drawing.Point(10, 355)
        Me.lnkPrayTimes.Name = "lnkPrayTimes"
        Me.lnkPrayTimes.Size = New System.Drawing.Size(74, 13)
        Me.lnkPrayTimes.TabIndex = 15
        Me.lnkPrayTimes.TabStop = True
        Me.lnkPrayTimes.Text = "praytimes.org"
        '
        'chkUseDayLightSaving
        '
        Me.chkUseDayLightSaving.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUseDayLightSaving.AutoSize = True
        Me.chkUseDayLightSaving.Location = New System.Drawing.Point(190, 181)
        Me.chkUseDayLightSaving.Name = "chkUseDayLightSaving"
        Me.chkUseDayLightSaving.Size = New System.Drawing.Size(188, 17)
        Me.chkUseDayLightSaving.TabIndex = 10
        Me.chkUseDayLightSaving.Text = "تغییر ساعات در نیمه اول و دوم سال"
        Me.chkUseDayLightSaving.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(157, 355)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(222, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "کد استفاده شده برای محاسبات اوقات شرعی:"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(321, 157)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "زمان محلی"
        '
        'cmbTimeZone
        '
        Me.cmbTimeZone.DropDownHeight = 200
        Me.cmbTimeZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeZone.FormattingEnabled = True
        Me.cmbTimeZone.IntegralHeight = False
        Me.cmbTimeZone.Items.AddRange(New Object() {"خودکار", "(GMT - 12:00) International Date Line West", "(GMT - 11:00) Midway Island, Samoa", "(GMT - 10:00) Hawaii", "(GMT - 09:00) Alaska", "(GMT - 08:00) Pacific Time (US & Canada); Tijuana", "(GMT - 07:00) Arizona", "(GMT - 07:00) Chihuahua, La Paz, Mazatlan", "(GMT - 07:00) Mountain Time (US & Canada)", "(GMT - 06:00) Central America", "(GMT - 06:00) Central Time (US & Canada)", "(GMT - 06:00) Guadalajara, Mexico City, Monterrey", "(GMT - 06:00) Saskatchewan", "(GMT - 05:00) Bogota, Lima, Quito", "(GMT - 05:00) Eastern Time (US & Canada)", "(GMT - 05:00) Indiana (East)", "(GMT - 04:00) Atlantic Time (Canada)", "(GMT - 04:00) Caracas, La Paz", "(GMT - 04:00) Santiago", "(GMT - 03:30) Newfoundland", "(GMT - 03:00) Brasilia", "(GMT - 03:00) Buenos Aires, Georgetown", "(GMT - 03:00) Greenland", "(GMT - 02:00) Mid-Atlantic", "(GMT - 01:00) Azores", "(GMT - 01:00) Cape Verde Is.", "(GMT) Casablanca, Monrovia", "(GMT) Greenwich Mean Time: Dublin, Edinburgh, Lisbon, London", "(GMT + 01:00) Amsterdam, Berli, Bern, Rome, Stockholm, Vienna", "(GMT + 01:00) Belgrade, Bratislava, Budapest, Ljubljana, Prague", "(GMT + 01:00) Brussels, Copenhagen, Madrid, Paris", "(GMT + 01:00) Sarajevo, Skopje, Warsaw, Zagreb", "(GMT + 01:00) West Central Africa", "(GMT + 02:00) Athens, Beirut, Istanbul, Minsk", "(GMT + 02:00) Bucharest", "(GMT + 02:00) Cairo", "(GMT + 02:00) Harare, Pretoria", "(GMT + 02:00) Helsink, Kyiv, Riga, Sofia, Tallin, Vilnius", "(GMT + 02:00) Jerusalem", "(GMT + 03:00) Baghdad", "(GMT + 03:00) Kuwait, Riyadh", "(GMT + 03:00) Moscow, St. Petersburg, Volgograd", "(GMT + 03:00) Nairobi", "(GMT + 03:30) Tehran", "(GMT + 04:00) Abu Dhabi, Muscat", "(GMT + 04:00) Baku, Tbili, Yerevan", "(GMT + 04:30) Kabul", "(GMT + 05:00) Ekaterinburg", "(GMT + 05:00) Islamabad, Karachi, Tashkent", "(GMT + 05:30) Chennai, Kolkata, Mumbai, New Delhi", "(GMT + 05:45) Kathmandu", "(GMT + 06:00) Almaty, Novosibirsk", "(GMT + 06:00) Astana, Dhaka", "(GMT + 06:00) Sri Jayawardenepura", "(GMT + 06:30) Rangoon", "(GMT + 07:00) Bangkok, Hanoi, Jakarta", "(GMT + 07:00) Krasnoyarsk", "(GMT + 08:00) Beijin, Chongqing, Hong Kong, Urumqi", "(GMT + 08:00) Irkuts, Ulaan Bataar", "(GMT + 08:00) Kuala Lumpur, Singapore", "(GMT + 08:00) Perth", "(GMT + 08:00) Taipei", "(GMT + 09:00) Osaka, Sapporo, Tokyo", "(GMT + 09:00) Seoul", "(GMT + 09:00) Yakutsk", "(GMT + 09:30) Adelaide", "(GMT + 09:30) Darwin", "(GMT + 10:00) Brisbane", "(GMT + 10:00) Canberra, Melbourne, Sydney", "(GMT + 10:00) Guam, Port Moresby", "(GMT + 10:00) Hobart", "(GMT + 10:00) Vladivostok", "(GMT + 11:00) Magadan, Solomon Is., New Caledonia", "(GMT + 12:00) Auckland, Wellington", "(GMT + 12:00) Fiji, Kamchatka, Marshall Is.", "(GMT + 13:00) Nuku'alofa"})
        Me.cmbTimeZone.Location = New System.Drawing.Point(10, 154)
        Me.cmbTimeZone.Name = "cmbTimeZone"
        Me.cmbTimeZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTimeZone.Size = New System.Drawing.Size(257, 21)
        Me.cmbTimeZone.TabIndex = 9
        '
        'lblOughatIshaAngle
        '
        Me.lblOughatIshaAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOughatIshaAngle.AutoSize = True
        Me.lblOughatIshaAngle.Location = New System.Drawing.Point(152, 76)
        Me.lblOughatIshaAngle.Name = "lblOughatIshaAngle"
        Me.lblOughatIshaAngle.Size = New System.Drawing.Size(53, 13)
        Me.lblOughatIshaAngle.TabIndex = 7
        Me.lblOughatIshaAngle.Text = "زاویه عشا"
        '
        'lblOughatMaghribAngle
        '
        Me.lblOughatMaghribAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOughatMaghribAngle.AutoSize = True
        Me.lblOughatMaghribAngle.Location = New System.Drawing.Point(305, 76)
        Me.lblOughatMaghribAngle.Name = "lblOughatMaghribAngle"
        Me.lblOughatMaghribAngle.Size = New System.Drawing.Size(57, 13)
        Me.lblOughatMaghribAngle.TabIndex = 7
        Me.lblOughatMaghribAngle.Text = "زاویه مغرب"
        '
        'lblOughatFajrAngle
        '
        Me.lblOughatFajrAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOughatFajrAngle.AutoSize = True
        Me.lblOughatFajrAngle.Location = New System.Drawing.Point(305, 50)
        Me.lblOughatFajrAngle.Name = "lblOughatFajrAngle"
        Me.lblOughatFajrAngle.Size = New System.Drawing.Size(48, 13)
        Me.lblOughatFajrAngle.TabIndex = 7
        Me.lblOughatFajrAngle.Text = "زاویه فجر"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(301, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "مبنای محاسبات"
        '
        'cmbAsrCalcMethod
        '
        Me.cmbAsrCalcMethod.DropDownHeight = 200
        Me.cmbAsrCalcMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAsrCalcMethod.FormattingEnabled = True
        Me.cmbAsrCalcMethod.IntegralHeight = False
        Me.cmbAsrCalcMethod.Items.AddRange(New Object() {"جعفری، شافعی، مالکی، حنبلی", "حنفی"})
        Me.cmbAsrCalcMethod.Location = New System.Drawing.Point(10, 100)
        Me.cmbAsrCalcMethod.Name = "cmbAsrCalcMethod"
        Me.cmbAsrCalcMethod.Size = New System.Drawing.Size(259, 21)
        Me.cmbAsrCalcMethod.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(223, 129)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(158, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "مبنای محاسبه نیمه شب شرعی"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(283, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "مبنای محاسبه عصر"
        '
        'cmbOughatCalcMethod
        '
        Me.cmbOughatCalcMethod.DropDownHeight = 200
        Me.cmbOughatCalcMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOughatCalcMethod.FormattingEnabled = True
        Me.cmbOughatCalcMethod.IntegralHeight = False
        Me.cmbOughatCalcMethod.Items.AddRange(New Object() {"جعفری (شیعه)", "دانشگاه علوم اسلامی کراچی", "جامعه اسلامی آمریکای شمالی (ISNA)", "مجمع جهان اسلام (MWL)", "دانشگاه ام القرا مکه", "مرجع عمومی ممیزی مصر", "موسسه ژئوفیزیک دانشگاه تهران", "انتخابی"})
        Me.cmbOughatCalcMethod.Location = New System.Drawing.Point(10, 20)
        Me.cmbOughatCalcMethod.Name = "cmbOughatCalcMethod"
        Me.cmbOughatCalcMethod.Size = New System.Drawing.Size(257, 21)
        Me.cmbOughatCalcMethod.TabIndex = 1
        '
        'grpOughatManageCities
        '
        Me.grpOughatManageCities.Controls.Add(Me.btnSaveCityList)
        Me.grpOughatManageCities.Controls.Add(Me.btnSaveCity)
        Me.grpOughatManageCities.Controls.Add(Me.txtCityName)
        Me.grpOughatManageCities.Controls.Add(Me.Label2)
        Me.grpOughatManageCities.Controls.Add(Me.Label5)
        Me.grpOughatManageCities.Controls.Add(Me.btnDeleteCity)
        Me.grpOughatManageCities.Controls.Add(Me.txtCityX)
        Me.grpOughatManageCities.Controls.Add(Me.Label3)
        Me.grpOughatManageCities.Controls.Add(Me.Label4)
        Me.grpOughatManageCities.Controls.Add(Me.txtCityY)
        Me.grpOughatManageCities.Location = New System.Drawing.Point(5, 40)
        Me.grpOughatManageCities.Name = "grpOughatManageCities"
        Me.grpOughatManageCities.Size = New System.Drawing.Size(390, 371)
        Me.grpOughatManageCities.TabIndex = 7
        Me.grpOughatManageCities.TabStop = False
        Me.grpOughatManageCities.Text = "مدیریت شهرها"
        Me.grpOughatManageCities.Visible = False
        '
        'panelMonthCal
        '
        Me.panelMonthCal.Controls.Add(Me.grpMonthCalDays)
        Me.panelMonthCal.Controls.Add(Me.grpMonthCalDetails)
        Me.panelMonthCal.Location = New System.Drawing.Point(12, 11)
        Me.panelMonthCal.Name = "panelMonthCal"
        Me.panelMonthCal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelMonthCal.Size = New System.Drawing.Size(400, 416)
        Me.panelMonthCal.TabIndex = 8
        Me.panelMonthCal.Visible = False
        '
        'panelContent
        '
        Me.panelContent.Controls.Add(Me.grpContentSounds)
        Me.panelContent.Controls.Add(Me.grpContentLoadBackup)
        Me.panelContent.Controls.Add(Me.grpContentSaveBackup)
        Me.panelContent.Controls.Add(Me.grpContentScreenSaver)
        Me.panelContent.Location = New System.Drawing.Point(12, 11)
        Me.panelContent.Name = "panelContent"
        Me.panelContent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelContent.Size = New System.Drawing.Size(400, 416)
        Me.panelContent.TabIndex = 9
        Me.panelContent.Visible = False
        '
        'grpContentScreenSaver
        '
        Me.grpContentScreenSaver.Controls.Add(Me.btnScreenSaverOptions)
        Me.grpContentScreenSaver.Controls.Add(Me.btnScreenSaverRun)
        Me.grpContentScreenSaver.Controls.Add(Me.btnScreenSaverInstall)
        Me.grpContentScreenSaver.Controls.Add(Me.lblScreenSaverDescription)
        Me.grpContentScreenSaver.Location = New System.Drawing.Point(5, 5)
        Me.grpContentScreenSaver.Margin = New System.Windows.Forms.Padding(5)
        Me.grpContentScreenSaver.Name = "grpContentScreenSaver"
        Me.grpContentScreenSaver.Size = New System.Drawing.Size(390, 406)
        Me.grpContentScreenSaver.TabIndex = 13
        Me.grpContentScreenSaver.TabStop = False
        Me.grpContentScreenSaver.Text = "محافظ صفحه نمایش (Screen Saver)"
        Me.grpContentScreenSaver.Visible = False
        '
        'btnScreenSaverOptions
        '
        Me.btnScreenSaverOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScreenSaverOptions.AutoSize = True
        Me.btnScreenSaverOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnScreenSaverOptions.Location = New System.Drawing.Point(137, 64)
        Me.btnScreenSaverOptions.Name = "btnScreenSaverOptions"
        Me.btnScreenSaverOptions.Size = New System.Drawing.Size(53, 23)
        Me.btnScreenSaverOptions.TabIndex = 4
        Me.btnScreenSaverOptions.Text = "تنظیمات"
        Me.btnScreenSaverOptions.UseVisualStyleBackColor = True
        '
        'btnScreenSaverRun
        '
        Me.btnScreenSaverRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScreenSaverRun.AutoSize = True
        Me.btnScreenSaverRun.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnScreenSaverRun.Location = New System.Drawing.Point(197, 64)
        Me.btnScreenSaverRun.Name = "btnScreenSaverRun"
        Me.btnScreenSaverRun.Size = New System.Drawing.Size(35, 23)
        Me.btnScreenSaverRun.TabIndex = 3
        Me.btnScreenSaverRun.Text = "اجرا"
        Me.btnScreenSaverRun.UseVisualStyleBackColor = True
        '
        'btnScreenSaverInstall
        '
        Me.btnScreenSaverInstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScreenSaverInstall.AutoSize = True
        Me.btnScreenSaverInstall.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnScreenSaverInstall.Location = New System.Drawing.Point(245, 64)
        Me.btnScreenSaverInstall.Name = "btnScreenSaverInstall"
        Me.btnScreenSaverInstall.Size = New System.Drawing.Size(128, 23)
        Me.btnScreenSaverInstall.TabIndex = 2
        Me.btnScreenSaverInstall.Text = "نصب محافظ صفحه نمایش"
        Me.btnScreenSaverInstall.UseVisualStyleBackColor = True
        '
        'lblScreenSaverDescription
        '
        Me.lblScreenSaverDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScreenSaverDescription.Location = New System.Drawing.Point(26, 24)
        Me.lblScreenSaverDescription.Name = "lblScreenSaverDescription"
        Me.lblScreenSaverDescription.Size = New System.Drawing.Size(351, 39)
        Me.lblScreenSaverDescription.TabIndex = 1
        Me.lblScreenSaverDescription.Text = "محافظ صفحه نمایش تقویم خورشیدی نصب  نشده است." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "برای نصب آن روی نصب محافظ صفحه" & _
            " نمایش کلیک کنید."
        '
        'frmOptions
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(583, 474)
        Me.Controls.Add(Me.panelGeneral)
        Me.Controls.Add(Me.panelContent)
        Me.Controls.Add(Me.panelOughat)
        Me.Controls.Add(Me.trvOptionList)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.panelDeskCal)
        Me.Controls.Add(Me.panelMonthCal)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.calendaricon
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تنظیمات"
        Me.grpAdjustHijri.ResumeLayout(False)
        Me.grpAdjustHijri.PerformLayout()
        Me.grpSystemTray.ResumeLayout(False)
        Me.grpSystemTray.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.numDeskCalMargin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMonthCalDays.ResumeLayout(False)
        Me.grpMonthCalDays.PerformLayout()
        Me.grpMonthCalDetails.ResumeLayout(False)
        Me.grpMonthCalDetails.PerformLayout()
        Me.grpContentLoadBackup.ResumeLayout(False)
        Me.grpContentLoadBackup.PerformLayout()
        Me.grpContentSaveBackup.ResumeLayout(False)
        Me.grpContentSaveBackup.PerformLayout()
        Me.grpContentSounds.ResumeLayout(False)
        Me.grpContentSounds.PerformLayout()
        Me.panelGeneral.ResumeLayout(False)
        Me.panelDeskCal.ResumeLayout(False)
        Me.grpDeskCalGeneral.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nudDeskCalMaxShowTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.panelOughat.ResumeLayout(False)
        Me.panelOughat.PerformLayout()
        Me.grpOughatGeneral.ResumeLayout(False)
        Me.grpOughatGeneral.PerformLayout()
        Me.grpAzanDoa.ResumeLayout(False)
        Me.grpAzanDoa.PerformLayout()
        Me.grpOughatManageCities.ResumeLayout(False)
        Me.grpOughatManageCities.PerformLayout()
        Me.panelMonthCal.ResumeLayout(False)
        Me.panelContent.ResumeLayout(False)
        Me.grpContentScreenSaver.ResumeLayout(False)
        Me.grpContentScreenSaver.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
