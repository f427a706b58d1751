<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TrayStripMenuShowCalendar = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuShowAllMemo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuTask = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate3 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate4 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate5 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate6 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate7 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate8 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate9 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate10 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate11 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate12 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate13 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate14 = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuCopyDate15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TrayStripMenuEventsEditor = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuSkinCreator = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayStripMenuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TrayStripMenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TimerDate = New System.Windows.Forms.Timer(Me.components)
        Me.panelHeader = New System.Windows.Forms.Panel
        Me.menuStripArrange = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuItemShowTaskCategory = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.menuArrangeWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.menuArrangeWindowsToRight = New System.Windows.Forms.ToolStripMenuItem
        Me.menuArrangeWindowsToButtom = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveWindowsLocation = New System.Windows.Forms.ToolStripMenuItem
        Me.lblTaskTitle = New System.Windows.Forms.Label
        Me.panelBody = New System.Windows.Forms.Panel
        Me.trvTask = New System.Windows.Forms.TreeView
        Me.imglstTaskPeriority = New System.Windows.Forms.ImageList(Me.components)
        Me.panelFooter = New System.Windows.Forms.Panel
        Me.TrayContextMenu.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        Me.menuStripArrange.SuspendLayout()
        Me.panelBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrayContextMenu
        '
        Me.TrayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayStripMenuShowCalendar, Me.TrayStripMenuShowAllMemo, Me.ToolStripMenuTask, Me.TrayStripMenuCopyDate, Me.ToolStripSeparator2, Me.TrayStripMenuEventsEditor, Me.TrayStripMenuSkinCreator, Me.TrayStripMenuOptions, Me.TrayStripMenuHelp, Me.TrayStripMenuAbout, Me.ToolStripSeparator1, Me.TrayStripMenuExit})
        Me.TrayContextMenu.Name = "TrayContextMenu"
        Me.TrayContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrayContextMenu.Size = New System.Drawing.Size(175, 236)
        '
        'TrayStripMenuShowCalendar
        '
        Me.TrayStripMenuShowCalendar.Image = My.Resources.Resources.contextmenu_showcall
        Me.TrayStripMenuShowCalendar.Name = "TrayStripMenuShowCalendar"
        Me.TrayStripMenuShowCalendar.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuShowCalendar.Text = "نمایش تقویم ماهانه"
        '
        'TrayStripMenuShowAllMemo
        '
        Me.TrayStripMenuShowAllMemo.Image = My.Resources.Resources.contextmenu_showallMemo
        Me.TrayStripMenuShowAllMemo.Name = "TrayStripMenuShowAllMemo"
        Me.TrayStripMenuShowAllMemo.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuShowAllMemo.Text = "نمایش همه یادداشتها"
        '
        'ToolStripMenuTask
        '
        Me.ToolStripMenuTask.Image = My.Resources.Resources.contextmenu_task
        Me.ToolStripMenuTask.Name = "ToolStripMenuTask"
        Me.ToolStripMenuTask.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuTask.Text = "وظایف"
        '
        'TrayStripMenuCopyDate
        '
        Me.TrayStripMenuCopyDate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayStripMenuCopyDate1, Me.TrayStripMenuCopyDate2, Me.TrayStripMenuCopyDate3, Me.TrayStripMenuCopyDate4, Me.TrayStripMenuCopyDate5, Me.TrayStripMenuCopyDate6, Me.TrayStripMenuCopyDate7, Me.TrayStripMenuCopyDate8, Me.TrayStripMenuCopyDate9, Me.TrayStripMenuCopyDate10, Me.TrayStripMenuCopyDate11, Me.TrayStripMenuCopyDate12, Me.TrayStripMenuCopyDate13, Me.TrayStripMenuCopyDate14, Me.TrayStripMenuCopyDate15})
        Me.TrayStripMenuCopyDate.Image = My.Resources.Resources.contextmenu_CopyDate
        Me.TrayStripMenuCopyDate.Name = "TrayStripMenuCopyDate"
        Me.TrayStripMenuCopyDate.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuCopyDate.Text = "کپی تاریخ"
        '
        'TrayStripMenuCopyDate1
        '
        Me.TrayStripMenuCopyDate1.Name = "TrayStripMenuCopyDate1"
        Me.TrayStripMenuCopyDate1.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate1.Text = "1"
        '
        'TrayStripMenuCopyDate2
        '
        Me.TrayStripMenuCopyDate2.Name = "TrayStripMenuCopyDate2"
        Me.TrayStripMenuCopyDate2.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate2.Text = "2"
        '
        'TrayStripMenuCopyDate3
        '
        Me.TrayStripMenuCopyDate3.Name = "TrayStripMenuCopyDate3"
        Me.TrayStripMenuCopyDate3.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate3.Text = "3"
        '
        'TrayStripMenuCopyDate4
        '
        Me.TrayStripMenuCopyDate4.Name = "TrayStripMenuCopyDate4"
        Me.TrayStripMenuCopyDate4.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate4.Text = "4"
        '
        'TrayStripMenuCopyDate5
        '
        Me.TrayStripMenuCopyDate5.Name = "TrayStripMenuCopyDate5"
        Me.TrayStripMenuCopyDate5.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate5.Text = "5"
        '
        'TrayStripMenuCopyDate6
        '
        Me.TrayStripMenuCopyDate6.Name = "TrayStripMenuCopyDate6"
        Me.TrayStripMenuCopyDate6.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate6.Text = "6"
        '
        'TrayStripMenuCopyDate7
        '
        Me.TrayStripMenuCopyDate7.Name = "TrayStripMenuCopyDate7"
        Me.TrayStripMenuCopyDate7.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate7.Text = "7"
        '
        'TrayStripMenuCopyDate8
        '
        Me.TrayStripMenuCopyDate8.Name = "TrayStripMenuCopyDate8"
        Me.TrayStripMenuCopyDate8.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate8.Text = "8"
        '
        'TrayStripMenuCopyDate9
        '
        Me.TrayStripMenuCopyDate9.Name = "TrayStripMenuCopyDate9"
        Me.TrayStripMenuCopyDate9.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate9.Text = "9"
        '
        'TrayStripMenuCopyDate10
        '
        Me.TrayStripMenuCopyDate10.Name = "TrayStripMenuCopyDate10"
        Me.TrayStripMenuCopyDate10.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate10.Text = "10"
        '
        'TrayStripMenuCopyDate11
        '
        Me.TrayStripMenuCopyDate11.Name = "TrayStripMenuCopyDate11"
        Me.TrayStripMenuCopyDate11.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate11.Text = "11"
        '
        'TrayStripMenuCopyDate12
        '
        Me.TrayStripMenuCopyDate12.Name = "TrayStripMenuCopyDate12"
        Me.TrayStripMenuCopyDate12.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate12.Text = "12"
        '
        'TrayStripMenuCopyDate13
        '
        Me.TrayStripMenuCopyDate13.Name = "TrayStripMenuCopyDate13"
        Me.TrayStripMenuCopyDate13.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate13.Text = "13"
        '
        'TrayStripMenuCopyDate14
        '
        Me.TrayStripMenuCopyDate14.Name = "TrayStripMenuCopyDate14"
        Me.TrayStripMenuCopyDate14.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate14.Text = "14"
        '
        'TrayStripMenuCopyDate15
        '
        Me.TrayStripMenuCopyDate15.Name = "TrayStripMenuCopyDate15"
        Me.TrayStripMenuCopyDate15.Size = New System.Drawing.Size(86, 22)
        Me.TrayStripMenuCopyDate15.Text = "15"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        'TrayStripMenuEventsEditor
        '
        Me.TrayStripMenuEventsEditor.Image = My.Resources.Resources.contextmenu_EventsEditor
        Me.TrayStripMenuEventsEditor.Name = "TrayStripMenuEventsEditor"
        Me.TrayStripMenuEventsEditor.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuEventsEditor.Text = "ویرایشگر رویداد"
        '
        'TrayStripMenuSkinCreator
        '
        Me.TrayStripMenuSkinCreator.Image = My.Resources.Resources.contextmenu_SkinCreator
        Me.TrayStripMenuSkinCreator.Name = "TrayStripMenuSkinCreator"
        Me.TrayStripMenuSkinCreator.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuSkinCreator.Text = "پوسته ساز"
        '
        'TrayStripMenuOptions
        '
        Me.TrayStripMenuOptions.Image = My.Resources.Resources.contextmenu_options
        Me.TrayStripMenuOptions.Name = "TrayStripMenuOptions"
        Me.TrayStripMenuOptions.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuOptions.Text = "تنظیمات"
        '
        'TrayStripMenuHelp
        '
        Me.TrayStripMenuHelp.Image = My.Resources.Resources.contextmenu_help
        Me.TrayStripMenuHelp.Name = "TrayStripMenuHelp"
        Me.TrayStripMenuHelp.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuHelp.Text = "راهنما"
        '
        'TrayStripMenuAbout
        '
        Me.TrayStripMenuAbout.Image = My.Resources.Resources.contextmenu_About
        Me.TrayStripMenuAbout.Name = "TrayStripMenuAbout"
        Me.TrayStripMenuAbout.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuAbout.Text = "درباره برنامه"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(171, 6)
        '
        'TrayStripMenuExit
        '
        Me.TrayStripMenuExit.Image = My.Resources.Resources.contextmenu_exit
        Me.TrayStripMenuExit.Name = "TrayStripMenuExit"
        Me.TrayStripMenuExit.Size = New System.Drawing.Size(174, 22)
        Me.TrayStripMenuExit.Text = "خروج"
        '
        'TrayNotify
        '
        Me.TrayNotify.ContextMenuStrip = Me.TrayContextMenu
        Me.TrayNotify.Visible = True
        '
        'TimerDate
        '
        Me.TimerDate.Enabled = True
        Me.TimerDate.Interval = 5000
        '
        'panelHeader
        '
        Me.panelHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panelHeader.ContextMenuStrip = Me.menuStripArrange
        Me.panelHeader.Controls.Add(Me.lblTaskTitle)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.panelHeader.Location = New System.Drawing.Point(0, 0)
        Me.panelHeader.MaximumSize = New System.Drawing.Size(180, 20)
        Me.panelHeader.MinimumSize = New System.Drawing.Size(180, 20)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Size = New System.Drawing.Size(180, 20)
        Me.panelHeader.TabIndex = 28
        '
        'menuStripArrange
        '
        Me.menuStripArrange.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemShowTaskCategory, Me.ToolStripSeparator3, Me.menuArrangeWindows, Me.menuSaveWindowsLocation})
        Me.menuStripArrange.Name = "menuStripArrange"
        Me.menuStripArrange.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.menuStripArrange.Size = New System.Drawing.Size(171, 76)
        '
        'menuItemShowTaskCategory
        '
        Me.menuItemShowTaskCategory.Checked = True
        Me.menuItemShowTaskCategory.CheckOnClick = True
        Me.menuItemShowTaskCategory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuItemShowTaskCategory.Name = "menuItemShowTaskCategory"
        Me.menuItemShowTaskCategory.Size = New System.Drawing.Size(170, 22)
        Me.menuItemShowTaskCategory.Text = "نمایش دسته ها"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(167, 6)
        '
        'menuArrangeWindows
        '
        Me.menuArrangeWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuArrangeWindowsToRight, Me.menuArrangeWindowsToButtom})
        Me.menuArrangeWindows.Name = "menuArrangeWindows"
        Me.menuArrangeWindows.Size = New System.Drawing.Size(170, 22)
        Me.menuArrangeWindows.Text = "مرتب سازی پنجره ها"
        '
        'menuArrangeWindowsToRight
        '
        Me.menuArrangeWindowsToRight.Name = "menuArrangeWindowsToRight"
        Me.menuArrangeWindowsToRight.Size = New System.Drawing.Size(145, 22)
        Me.menuArrangeWindowsToRight.Tag = "ToRight"
        Me.menuArrangeWindowsToRight.Text = "به سمت راست"
        '
        'menuArrangeWindowsToButtom
        '
        Me.menuArrangeWindowsToButtom.Name = "menuArrangeWindowsToButtom"
        Me.menuArrangeWindowsToButtom.Size = New System.Drawing.Size(145, 22)
        Me.menuArrangeWindowsToButtom.Tag = "ToButtom"
        Me.menuArrangeWindowsToButtom.Text = "به سمت پایین"
        '
        'menuSaveWindowsLocation
        '
        Me.menuSaveWindowsLocation.Name = "menuSaveWindowsLocation"
        Me.menuSaveWindowsLocation.Size = New System.Drawing.Size(170, 22)
        Me.menuSaveWindowsLocation.Text = "ذخیره مکان پنجره ها"
        '
        'lblTaskTitle
        '
        Me.lblTaskTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaskTitle.AutoSize = True
        Me.lblTaskTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTaskTitle.ContextMenuStrip = Me.menuStripArrange
        Me.lblTaskTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblTaskTitle.Location = New System.Drawing.Point(68, 3)
        Me.lblTaskTitle.Name = "lblTaskTitle"
        Me.lblTaskTitle.Size = New System.Drawing.Size(45, 14)
        Me.lblTaskTitle.TabIndex = 22
        Me.lblTaskTitle.Text = "وظایف"
        Me.lblTaskTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelBody
        '
        Me.panelBody.AutoSize = True
        Me.panelBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelBody.BackColor = System.Drawing.SystemColors.Window
        Me.panelBody.Controls.Add(Me.trvTask)
        Me.panelBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelBody.ForeColor = System.Drawing.SystemColors.WindowText
        Me.panelBody.Location = New System.Drawing.Point(0, 20)
        Me.panelBody.MaximumSize = New System.Drawing.Size(180, 400)
        Me.panelBody.MinimumSize = New System.Drawing.Size(180, 10)
        Me.panelBody.Name = "panelBody"
        Me.panelBody.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.panelBody.Size = New System.Drawing.Size(180, 67)
        Me.panelBody.TabIndex = 29
        '
        'trvTask
        '
        Me.trvTask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.trvTask.Dock = System.Windows.Forms.DockStyle.Top
        Me.trvTask.FullRowSelect = True
        Me.trvTask.ImageIndex = 0
        Me.trvTask.ImageList = Me.imglstTaskPeriority
        Me.trvTask.Indent = 16
        Me.trvTask.Location = New System.Drawing.Point(10, 5)
        Me.trvTask.MaximumSize = New System.Drawing.Size(0, 300)
        Me.trvTask.Name = "trvTask"
        Me.trvTask.PathSeparator = "/"
        Me.trvTask.RightToLeftLayout = True
        Me.trvTask.SelectedImageKey = "Category"
        Me.trvTask.ShowNodeToolTips = True
        Me.trvTask.ShowPlusMinus = False
        Me.trvTask.ShowRootLines = False
        Me.trvTask.Size = New System.Drawing.Size(160, 57)
        Me.trvTask.TabIndex = 29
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
        'panelFooter
        '
        Me.panelFooter.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panelFooter.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelFooter.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.panelFooter.Location = New System.Drawing.Point(0, 87)
        Me.panelFooter.MaximumSize = New System.Drawing.Size(180, 10)
        Me.panelFooter.MinimumSize = New System.Drawing.Size(180, 10)
        Me.panelFooter.Name = "panelFooter"
        Me.panelFooter.Size = New System.Drawing.Size(180, 10)
        Me.panelFooter.TabIndex = 30
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Orchid
        Me.ClientSize = New System.Drawing.Size(180, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelFooter)
        Me.Controls.Add(Me.panelBody)
        Me.Controls.Add(Me.panelHeader)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = My.Resources.Resources.CalendarIcon
        Me.Location = New System.Drawing.Point(-200, 0)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TrayContextMenu.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        Me.panelHeader.PerformLayout()
        Me.menuStripArrange.ResumeLayout(False)
        Me.panelBody.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TrayStripMenuShowCalendar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuShowAllMemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayNotify As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrayStripMenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerDate As System.Windows.Forms.Timer
    Friend WithEvents TrayStripMenuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCopyDate15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuEventsEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrayStripMenuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelHeader As System.Windows.Forms.Panel
    Friend WithEvents lblTaskTitle As System.Windows.Forms.Label
    Friend WithEvents panelBody As System.Windows.Forms.Panel
    Friend WithEvents panelFooter As System.Windows.Forms.Panel
    Friend WithEvents menuStripArrange As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuArrangeWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuArrangeWindowsToRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuArrangeWindowsToButtom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSaveWindowsLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuSkinCreator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trvTask As System.Windows.Forms.TreeView
    Friend WithEvents imglstTaskPeriority As System.Windows.Forms.ImageList
    Friend WithEvents menuItemShowTaskCategory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

End Class
