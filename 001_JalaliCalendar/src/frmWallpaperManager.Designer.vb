<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWallpaperManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnRefreshCategory = New System.Windows.Forms.Button
        Me.livCategory = New System.Windows.Forms.ListView
        Me.clmCategoryName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmCategoryCount = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.livFiles = New System.Windows.Forms.ListView
        Me.clmFileName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.btnChangeWallpaper = New System.Windows.Forms.Button
        Me.cmbWallpaperPosiotionMode = New System.Windows.Forms.ComboBox
        Me.nudInterval = New System.Windows.Forms.NumericUpDown
        Me.dudDateInterval = New System.Windows.Forms.DomainUpDown
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.lblImageDescription = New System.Windows.Forms.Label
        Me.tabPages = New System.Windows.Forms.TabControl
        Me.tabpageWallpaper = New System.Windows.Forms.TabPage
        Me.btnAddWallpaperImages = New System.Windows.Forms.Button
        Me.lblBGColor = New System.Windows.Forms.Label
        Me.btnSelectBGColor = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tabpageWallpaperSetting = New System.Windows.Forms.TabPage
        Me.btnBrowsCalMonthBGFolder = New System.Windows.Forms.Button
        Me.btnBrowsCalBGFolder = New System.Windows.Forms.Button
        Me.chkAutoChangeWallpaper = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbCalPaperMonthBG = New System.Windows.Forms.ComboBox
        Me.cmbCalpaperBG = New System.Windows.Forms.ComboBox
        Me.chkCalPaperShowOughat = New System.Windows.Forms.CheckBox
        Me.btnCalPaperSelectPosition = New System.Windows.Forms.Button
        Me.chkCalPaperShowOtherEvent = New System.Windows.Forms.CheckBox
        Me.chkCalPaperShowHiliday = New System.Windows.Forms.CheckBox
        Me.chkCalPaperMini = New System.Windows.Forms.CheckBox
        Me.chkCalPaperShowOtherDate = New System.Windows.Forms.CheckBox
        Me.chkCalPaperPrint = New System.Windows.Forms.CheckBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSaveChanges = New System.Windows.Forms.Button
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPages.SuspendLayout()
        Me.tabpageWallpaper.SuspendLayout()
        Me.tabpageWallpaperSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnRefreshCategory
        '
        Me.btnRefreshCategory.Location = New System.Drawing.Point(499, 323)
        Me.btnRefreshCategory.Name = "btnRefreshCategory"
        Me.btnRefreshCategory.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshCategory.TabIndex = 1
        Me.btnRefreshCategory.Text = "بررسی"
        Me.btnRefreshCategory.UseVisualStyleBackColor = True
        '
        'livCategory
        '
        Me.livCategory.CheckBoxes = True
        Me.livCategory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmCategoryName, Me.clmCategoryCount})
        Me.livCategory.FullRowSelect = True
        Me.livCategory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livCategory.HideSelection = False
        Me.livCategory.Location = New System.Drawing.Point(499, 6)
        Me.livCategory.Name = "livCategory"
        Me.livCategory.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.livCategory.RightToLeftLayout = True
        Me.livCategory.Size = New System.Drawing.Size(237, 311)
        Me.livCategory.TabIndex = 0
        Me.livCategory.UseCompatibleStateImageBehavior = False
        Me.livCategory.View = System.Windows.Forms.View.Details
        '
        'clmCategoryName
        '
        Me.clmCategoryName.Text = "گروه"
        Me.clmCategoryName.Width = 138
        '
        'clmCategoryCount
        '
        Me.clmCategoryCount.Text = "تعداد"
        '
        'livFiles
        '
        Me.livFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmFileName})
        Me.livFiles.FullRowSelect = True
        Me.livFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livFiles.HideSelection = False
        Me.livFiles.Location = New System.Drawing.Point(199, 6)
        Me.livFiles.Name = "livFiles"
        Me.livFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.livFiles.Size = New System.Drawing.Size(294, 340)
        Me.livFiles.TabIndex = 4
        Me.livFiles.UseCompatibleStateImageBehavior = False
        Me.livFiles.View = System.Windows.Forms.View.Details
        '
        'clmFileName
        '
        Me.clmFileName.Text = "نام فایل"
        Me.clmFileName.Width = 244
        '
        'btnChangeWallpaper
        '
        Me.btnChangeWallpaper.Location = New System.Drawing.Point(6, 354)
        Me.btnChangeWallpaper.Name = "btnChangeWallpaper"
        Me.btnChangeWallpaper.Size = New System.Drawing.Size(150, 23)
        Me.btnChangeWallpaper.TabIndex = 11
        Me.btnChangeWallpaper.Text = "تغییر کاغذدیواری"
        Me.btnChangeWallpaper.UseVisualStyleBackColor = True
        '
        'cmbWallpaperPosiotionMode
        '
        Me.cmbWallpaperPosiotionMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWallpaperPosiotionMode.FormattingEnabled = True
        Me.cmbWallpaperPosiotionMode.Items.AddRange(New Object() {"وسط", "تکرار", "تغییر اندازه", "تغییر اندازه و پرکردن", "تغییر اندازه و پرکردن از وسط", "کشیده"})
        Me.cmbWallpaperPosiotionMode.Location = New System.Drawing.Point(6, 280)
        Me.cmbWallpaperPosiotionMode.Name = "cmbWallpaperPosiotionMode"
        Me.cmbWallpaperPosiotionMode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbWallpaperPosiotionMode.Size = New System.Drawing.Size(150, 21)
        Me.cmbWallpaperPosiotionMode.TabIndex = 9
        '
        'nudInterval
        '
        Me.nudInterval.Location = New System.Drawing.Point(96, 232)
        Me.nudInterval.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.nudInterval.Size = New System.Drawing.Size(60, 21)
        Me.nudInterval.TabIndex = 7
        Me.nudInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudInterval.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.nudInterval.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'dudDateInterval
        '
        Me.dudDateInterval.Items.Add("دقیقه")
        Me.dudDateInterval.Items.Add("ساعت")
        Me.dudDateInterval.Items.Add("روز")
        Me.dudDateInterval.Location = New System.Drawing.Point(6, 232)
        Me.dudDateInterval.Name = "dudDateInterval"
        Me.dudDateInterval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dudDateInterval.Size = New System.Drawing.Size(84, 21)
        Me.dudDateInterval.TabIndex = 8
        Me.dudDateInterval.Text = "دقیقه"
        '
        'picPreview
        '
        Me.picPreview.Location = New System.Drawing.Point(10, 22)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(183, 146)
        Me.picPreview.TabIndex = 13
        Me.picPreview.TabStop = False
        '
        'lblImageDescription
        '
        Me.lblImageDescription.Location = New System.Drawing.Point(10, 6)
        Me.lblImageDescription.Name = "lblImageDescription"
        Me.lblImageDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblImageDescription.Size = New System.Drawing.Size(180, 13)
        Me.lblImageDescription.TabIndex = 14
        Me.lblImageDescription.Text = "   "
        '
        'tabPages
        '
        Me.tabPages.Controls.Add(Me.tabpageWallpaper)
        Me.tabPages.Controls.Add(Me.tabpageWallpaperSetting)
        Me.tabPages.Location = New System.Drawing.Point(12, 12)
        Me.tabPages.Name = "tabPages"
        Me.tabPages.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tabPages.RightToLeftLayout = True
        Me.tabPages.SelectedIndex = 0
        Me.tabPages.Size = New System.Drawing.Size(760, 416)
        Me.tabPages.TabIndex = 0
        '
        'tabpageWallpaper
        '
        Me.tabpageWallpaper.Controls.Add(Me.btnAddWallpaperImages)
        Me.tabpageWallpaper.Controls.Add(Me.lblBGColor)
        Me.tabpageWallpaper.Controls.Add(Me.btnSelectBGColor)
        Me.tabpageWallpaper.Controls.Add(Me.Label5)
        Me.tabpageWallpaper.Controls.Add(Me.Label2)
        Me.tabpageWallpaper.Controls.Add(Me.Label1)
        Me.tabpageWallpaper.Controls.Add(Me.picPreview)
        Me.tabpageWallpaper.Controls.Add(Me.lblImageDescription)
        Me.tabpageWallpaper.Controls.Add(Me.btnRefreshCategory)
        Me.tabpageWallpaper.Controls.Add(Me.dudDateInterval)
        Me.tabpageWallpaper.Controls.Add(Me.nudInterval)
        Me.tabpageWallpaper.Controls.Add(Me.livCategory)
        Me.tabpageWallpaper.Controls.Add(Me.cmbWallpaperPosiotionMode)
        Me.tabpageWallpaper.Controls.Add(Me.btnChangeWallpaper)
        Me.tabpageWallpaper.Controls.Add(Me.livFiles)
        Me.tabpageWallpaper.Location = New System.Drawing.Point(4, 22)
        Me.tabpageWallpaper.Name = "tabpageWallpaper"
        Me.tabpageWallpaper.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageWallpaper.Size = New System.Drawing.Size(752, 390)
        Me.tabpageWallpaper.TabIndex = 0
        Me.tabpageWallpaper.Text = "کاغذ دیواری"
        Me.tabpageWallpaper.UseVisualStyleBackColor = True
        '
        'btnAddWallpaperImages
        '
        Me.btnAddWallpaperImages.Location = New System.Drawing.Point(580, 323)
        Me.btnAddWallpaperImages.Name = "btnAddWallpaperImages"
        Me.btnAddWallpaperImages.Size = New System.Drawing.Size(156, 23)
        Me.btnAddWallpaperImages.TabIndex = 4
        Me.btnAddWallpaperImages.Text = "افزودن عکسهای کاغذدیواری"
        Me.btnAddWallpaperImages.UseVisualStyleBackColor = True
        '
        'lblBGColor
        '
        Me.lblBGColor.BackColor = System.Drawing.Color.Black
        Me.lblBGColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBGColor.Location = New System.Drawing.Point(137, 313)
        Me.lblBGColor.Name = "lblBGColor"
        Me.lblBGColor.Size = New System.Drawing.Size(16, 16)
        Me.lblBGColor.TabIndex = 17
        '
        'btnSelectBGColor
        '
        Me.btnSelectBGColor.Location = New System.Drawing.Point(6, 309)
        Me.btnSelectBGColor.Name = "btnSelectBGColor"
        Me.btnSelectBGColor.Size = New System.Drawing.Size(125, 23)
        Me.btnSelectBGColor.TabIndex = 10
        Me.btnSelectBGColor.Text = "انتخاب رنگ پس زمینه"
        Me.btnSelectBGColor.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(223, 349)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(516, 38)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "ابتدا روی «افزودن عکسهای کاغذدیواری» کلیک کنید. در پنجره باز شده عکسهای ک" & _
            "اغذدیواری مورد نظر خود را دسته بندی کنید. سپس روی «بررسی» کلیک کنید تا تغییرات" & _
            " اعمال شوند."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "تغییر کاغذ دیواری هر"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 262)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "نحوه قرارگرفتن کاغذ دیواری"
        '
        'tabpageWallpaperSetting
        '
        Me.tabpageWallpaperSetting.Controls.Add(Me.btnBrowsCalMonthBGFolder)
        Me.tabpageWallpaperSetting.Controls.Add(Me.btnBrowsCalBGFolder)
        Me.tabpageWallpaperSetting.Controls.Add(Me.chkAutoChangeWallpaper)
        Me.tabpageWallpaperSetting.Controls.Add(Me.Label4)
        Me.tabpageWallpaperSetting.Controls.Add(Me.Label3)
        Me.tabpageWallpaperSetting.Controls.Add(Me.cmbCalPaperMonthBG)
        Me.tabpageWallpaperSetting.Controls.Add(Me.cmbCalpaperBG)
        Me.tabpageWallpaperSetting.Controls.Add(Me.chkCalPaperShowOughat)
        Me.tabpageWallpaperSetting.Controls.Add(Me.btnCalPaperSelectPosition)
        Me.tabpageWallpaperSetting.Controls.Add(Me.chkCalPaperShowOtherEvent)
        Me.tabpageWallpaperSetting.Controls.Add(Me.chkCalPaperShowHiliday)
        Me.tabpageWallpaperSetting.Controls.Add(Me.chkCalPaperMini)
        Me.tabpageWallpaperSetting.Controls.Add(Me.chkCalPaperShowOtherDate)
        Me.tabpageWallpaperSetting.Controls.Add(Me.chkCalPaperPrint)
        Me.tabpageWallpaperSetting.Location = New System.Drawing.Point(4, 22)
        Me.tabpageWallpaperSetting.Name = "tabpageWallpaperSetting"
        Me.tabpageWallpaperSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageWallpaperSetting.Size = New System.Drawing.Size(752, 390)
        Me.tabpageWallpaperSetting.TabIndex = 1
        Me.tabpageWallpaperSetting.Text = "تنظیمات"
        Me.tabpageWallpaperSetting.UseVisualStyleBackColor = True
        '
        'btnBrowsCalMonthBGFolder
        '
        Me.btnBrowsCalMonthBGFolder.Location = New System.Drawing.Point(263, 95)
        Me.btnBrowsCalMonthBGFolder.Name = "btnBrowsCalMonthBGFolder"
        Me.btnBrowsCalMonthBGFolder.Size = New System.Drawing.Size(31, 21)
        Me.btnBrowsCalMonthBGFolder.TabIndex = 22
        Me.btnBrowsCalMonthBGFolder.Text = "..."
        Me.btnBrowsCalMonthBGFolder.UseVisualStyleBackColor = True
        '
        'btnBrowsCalBGFolder
        '
        Me.btnBrowsCalBGFolder.Location = New System.Drawing.Point(263, 45)
        Me.btnBrowsCalBGFolder.Name = "btnBrowsCalBGFolder"
        Me.btnBrowsCalBGFolder.Size = New System.Drawing.Size(31, 21)
        Me.btnBrowsCalBGFolder.TabIndex = 20
        Me.btnBrowsCalBGFolder.Text = "..."
        Me.btnBrowsCalBGFolder.UseVisualStyleBackColor = True
        '
        'chkAutoChangeWallpaper
        '
        Me.chkAutoChangeWallpaper.AutoSize = True
        Me.chkAutoChangeWallpaper.Location = New System.Drawing.Point(587, 45)
        Me.chkAutoChangeWallpaper.Name = "chkAutoChangeWallpaper"
        Me.chkAutoChangeWallpaper.Size = New System.Drawing.Size(148, 17)
        Me.chkAutoChangeWallpaper.TabIndex = 12
        Me.chkAutoChangeWallpaper.Text = "تغییرخودکار  کاغذ دیواری"
        Me.chkAutoChangeWallpaper.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(361, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "پس زمینه تقویم ماهانه"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(393, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "پس زمینه تقویم"
        '
        'cmbCalPaperMonthBG
        '
        Me.cmbCalPaperMonthBG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalPaperMonthBG.FormattingEnabled = True
        Me.cmbCalPaperMonthBG.Location = New System.Drawing.Point(300, 95)
        Me.cmbCalPaperMonthBG.Name = "cmbCalPaperMonthBG"
        Me.cmbCalPaperMonthBG.Size = New System.Drawing.Size(169, 21)
        Me.cmbCalPaperMonthBG.TabIndex = 21
        '
        'cmbCalpaperBG
        '
        Me.cmbCalpaperBG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalpaperBG.FormattingEnabled = True
        Me.cmbCalpaperBG.Location = New System.Drawing.Point(300, 45)
        Me.cmbCalpaperBG.Name = "cmbCalpaperBG"
        Me.cmbCalpaperBG.Size = New System.Drawing.Size(169, 21)
        Me.cmbCalpaperBG.TabIndex = 19
        '
        'chkCalPaperShowOughat
        '
        Me.chkCalPaperShowOughat.AutoSize = True
        Me.chkCalPaperShowOughat.Location = New System.Drawing.Point(603, 189)
        Me.chkCalPaperShowOughat.Name = "chkCalPaperShowOughat"
        Me.chkCalPaperShowOughat.Size = New System.Drawing.Size(116, 17)
        Me.chkCalPaperShowOughat.TabIndex = 18
        Me.chkCalPaperShowOughat.Text = "نمایش اوقات شرعی"
        Me.chkCalPaperShowOughat.UseVisualStyleBackColor = True
        '
        'btnCalPaperSelectPosition
        '
        Me.btnCalPaperSelectPosition.Location = New System.Drawing.Point(600, 68)
        Me.btnCalPaperSelectPosition.Name = "btnCalPaperSelectPosition"
        Me.btnCalPaperSelectPosition.Size = New System.Drawing.Size(124, 23)
        Me.btnCalPaperSelectPosition.TabIndex = 13
        Me.btnCalPaperSelectPosition.Text = "محل قرار گیری تقویم"
        Me.btnCalPaperSelectPosition.UseVisualStyleBackColor = True
        '
        'chkCalPaperShowOtherEvent
        '
        Me.chkCalPaperShowOtherEvent.AutoSize = True
        Me.chkCalPaperShowOtherEvent.Location = New System.Drawing.Point(603, 166)
        Me.chkCalPaperShowOtherEvent.Name = "chkCalPaperShowOtherEvent"
        Me.chkCalPaperShowOtherEvent.Size = New System.Drawing.Size(119, 17)
        Me.chkCalPaperShowOtherEvent.TabIndex = 17
        Me.chkCalPaperShowOtherEvent.Text = "نمایش سایر رویدادها"
        Me.chkCalPaperShowOtherEvent.UseVisualStyleBackColor = True
        '
        'chkCalPaperShowHiliday
        '
        Me.chkCalPaperShowHiliday.AutoSize = True
        Me.chkCalPaperShowHiliday.Location = New System.Drawing.Point(549, 143)
        Me.chkCalPaperShowHiliday.Name = "chkCalPaperShowHiliday"
        Me.chkCalPaperShowHiliday.Size = New System.Drawing.Size(175, 17)
        Me.chkCalPaperShowHiliday.TabIndex = 16
        Me.chkCalPaperShowHiliday.Text = "نمایش رویدادهای روزهای تعطیل"
        Me.chkCalPaperShowHiliday.UseVisualStyleBackColor = True
        '
        'chkCalPaperMini
        '
        Me.chkCalPaperMini.AutoSize = True
        Me.chkCalPaperMini.Location = New System.Drawing.Point(577, 97)
        Me.chkCalPaperMini.Name = "chkCalPaperMini"
        Me.chkCalPaperMini.Size = New System.Drawing.Size(141, 17)
        Me.chkCalPaperMini.TabIndex = 14
        Me.chkCalPaperMini.Text = "نمایش تقویم ماهانه کوچک"
        Me.chkCalPaperMini.UseVisualStyleBackColor = True
        '
        'chkCalPaperShowOtherDate
        '
        Me.chkCalPaperShowOtherDate.AutoSize = True
        Me.chkCalPaperShowOtherDate.Location = New System.Drawing.Point(552, 120)
        Me.chkCalPaperShowOtherDate.Name = "chkCalPaperShowOtherDate"
        Me.chkCalPaperShowOtherDate.Size = New System.Drawing.Size(171, 17)
        Me.chkCalPaperShowOtherDate.TabIndex = 15
        Me.chkCalPaperShowOtherDate.Text = "نمایش تاریخهای میلادی و قمری"
        Me.chkCalPaperShowOtherDate.UseVisualStyleBackColor = True
        '
        'chkCalPaperPrint
        '
        Me.chkCalPaperPrint.AutoSize = True
        Me.chkCalPaperPrint.Location = New System.Drawing.Point(572, 22)
        Me.chkCalPaperPrint.Name = "chkCalPaperPrint"
        Me.chkCalPaperPrint.Size = New System.Drawing.Size(158, 17)
        Me.chkCalPaperPrint.TabIndex = 11
        Me.chkCalPaperPrint.Text = "چاپ تقویم روی کاغذ دیواری"
        Me.chkCalPaperPrint.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(112, 434)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "انصراف"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSaveChanges
        '
        Me.btnSaveChanges.Location = New System.Drawing.Point(12, 434)
        Me.btnSaveChanges.Name = "btnSaveChanges"
        Me.btnSaveChanges.Size = New System.Drawing.Size(94, 23)
        Me.btnSaveChanges.TabIndex = 20
        Me.btnSaveChanges.Text = "ذخیره تغییرات"
        Me.btnSaveChanges.UseVisualStyleBackColor = True
        '
        'frmWallpaperManager
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(784, 468)
        Me.Controls.Add(Me.btnSaveChanges)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tabPages)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.calendaricon
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWallpaperManager"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مدیریت کاغذ دیواری"
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPages.ResumeLayout(False)
        Me.tabpageWallpaper.ResumeLayout(False)
        Me.tabpageWallpaper.PerformLayout()
        Me.tabpageWallpaperSetting.ResumeLayout(False)
        Me.tabpageWallpaperSetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRefreshCategory As System.Windows.Forms.Button
    Friend WithEvents livCategory As System.Windows.Forms.ListView
    Friend WithEvents clmCategoryName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmCategoryCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents livFiles As System.Windows.Forms.ListView
    Friend WithEvents clmFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnChangeWallpaper As System.Windows.Forms.Button
    Friend WithEvents cmbWallpaperPosiotionMode As System.Windows.Forms.ComboBox
    Friend WithEvents nudInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents dudDateInterval As System.Windows.Forms.DomainUpDown
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents lblImageDescription As System.Windows.Forms.Label
    Friend WithEvents tabPages As System.Windows.Forms.TabControl
    Friend WithEvents tabpageWallpaper As System.Windows.Forms.TabPage
    Friend WithEvents tabpageWallpaperSetting As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSelectBGColor As System.Windows.Forms.Button
    Friend WithEvents lblBGColor As System.Windows.Forms.Label
    Friend WithEvents btnCalPaperSelectPosition As System.Windows.Forms.Button
    Friend WithEvents chkCalPaperPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalPaperShowOtherEvent As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalPaperShowHiliday As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalPaperShowOtherDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalPaperShowOughat As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCalPaperMonthBG As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCalpaperBG As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSaveChanges As System.Windows.Forms.Button
    Friend WithEvents chkAutoChangeWallpaper As System.Windows.Forms.CheckBox
    Friend WithEvents btnBrowsCalMonthBGFolder As System.Windows.Forms.Button
    Friend WithEvents btnBrowsCalBGFolder As System.Windows.Forms.Button
    Friend WithEvents btnAddWallpaperImages As System.Windows.Forms.Button
    Friend WithEvents chkCalPaperMini As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
