<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainForm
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
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TrayStripMenuShowCalendar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuShowAllMemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuScreenSaver = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuWallpaperManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuStartWallpaperManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuChangeWallpaper = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCalPaperPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuStopChangeWallpaper = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCopyDate15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuCMBseparator = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrayStripMenuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuDateConvertor = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuEventsEditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrayStripMenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayStripMenuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrayStripMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TimerDate = New System.Windows.Forms.Timer(Me.components)
        Me.imglstTaskPeriority = New System.Windows.Forms.ImageList(Me.components)
        Me.lblUnregisteredFont = New System.Windows.Forms.Label()
        Me.TrayContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrayContextMenu
        '
        Me.TrayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayStripMenuShowCalendar, Me.TrayStripMenuShowAllMemo, Me.ToolStripMenuTask, Me.ToolStripMenuScreenSaver, Me.TrayStripMenuWallpaperManager, Me.TrayStripMenuCopyDate, Me.ToolStripSeparator2, Me.TrayStripMenuTools, Me.TrayStripMenuOptions, Me.ToolStripSeparator3, Me.TrayStripMenuHelp, Me.TrayStripMenuRegister, Me.TrayStripMenuAbout, Me.ToolStripSeparator1, Me.TrayStripMenuExit})
        Me.TrayContextMenu.Name = "TrayContextMenu"
        Me.TrayContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrayContextMenu.Size = New System.Drawing.Size(162, 308)
        '
        'TrayStripMenuShowCalendar
        '
        Me.TrayStripMenuShowCalendar.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_showcall
        Me.TrayStripMenuShowCalendar.Name = "TrayStripMenuShowCalendar"
        Me.TrayStripMenuShowCalendar.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuShowCalendar.Text = "تقویم ماهانه"
        '
        'TrayStripMenuShowAllMemo
        '
        Me.TrayStripMenuShowAllMemo.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_showallMemo
        Me.TrayStripMenuShowAllMemo.Name = "TrayStripMenuShowAllMemo"
        Me.TrayStripMenuShowAllMemo.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuShowAllMemo.Text = "همه یادداشتها"
        '
        'ToolStripMenuTask
        '
        Me.ToolStripMenuTask.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_task
        Me.ToolStripMenuTask.Name = "ToolStripMenuTask"
        Me.ToolStripMenuTask.Size = New System.Drawing.Size(161, 22)
        Me.ToolStripMenuTask.Text = "وظایف"
        '
        'ToolStripMenuScreenSaver
        '
        Me.ToolStripMenuScreenSaver.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_ScreenSaver
        Me.ToolStripMenuScreenSaver.Name = "ToolStripMenuScreenSaver"
        Me.ToolStripMenuScreenSaver.Size = New System.Drawing.Size(161, 22)
        Me.ToolStripMenuScreenSaver.Text = "محافظ صفحه نمایش"
        '
        'TrayStripMenuWallpaperManager
        '
        Me.TrayStripMenuWallpaperManager.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayStripMenuStartWallpaperManager, Me.TrayStripMenuChangeWallpaper, Me.TrayStripMenuCalPaperPosition, Me.ToolStripMenuStopChangeWallpaper})
        Me.TrayStripMenuWallpaperManager.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_WallpaperManager
        Me.TrayStripMenuWallpaperManager.Name = "TrayStripMenuWallpaperManager"
        Me.TrayStripMenuWallpaperManager.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuWallpaperManager.Text = "کاغذدیواری"
        '
        'TrayStripMenuStartWallpaperManager
        '
        Me.TrayStripMenuStartWallpaperManager.Name = "TrayStripMenuStartWallpaperManager"
        Me.TrayStripMenuStartWallpaperManager.Size = New System.Drawing.Size(223, 22)
        Me.TrayStripMenuStartWallpaperManager.Text = "مدیریت"
        '
        'TrayStripMenuChangeWallpaper
        '
        Me.TrayStripMenuChangeWallpaper.Name = "TrayStripMenuChangeWallpaper"
        Me.TrayStripMenuChangeWallpaper.ShortcutKeyDisplayString = "Ctrl+Alt+W"
        Me.TrayStripMenuChangeWallpaper.Size = New System.Drawing.Size(223, 22)
        Me.TrayStripMenuChangeWallpaper.Text = "تغییر کاغذدیواری"
        '
        'TrayStripMenuCalPaperPosition
        '
        Me.TrayStripMenuCalPaperPosition.Name = "TrayStripMenuCalPaperPosition"
        Me.TrayStripMenuCalPaperPosition.Size = New System.Drawing.Size(223, 22)
        Me.TrayStripMenuCalPaperPosition.Text = "محل قرارگیری تقویم"
        '
        'ToolStripMenuStopChangeWallpaper
        '
        Me.ToolStripMenuStopChangeWallpaper.Name = "ToolStripMenuStopChangeWallpaper"
        Me.ToolStripMenuStopChangeWallpaper.Size = New System.Drawing.Size(223, 22)
        Me.ToolStripMenuStopChangeWallpaper.Text = "توقف تغییر کاغذ دیواری"
        '
        'TrayStripMenuCopyDate
        '
        Me.TrayStripMenuCopyDate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayStripMenuCopyDate1, Me.TrayStripMenuCopyDate2, Me.TrayStripMenuCopyDate3, Me.TrayStripMenuCopyDate4, Me.TrayStripMenuCopyDate5, Me.TrayStripMenuCopyDate6, Me.TrayStripMenuCopyDate7, Me.TrayStripMenuCopyDate8, Me.TrayStripMenuCopyDate9, Me.TrayStripMenuCopyDate10, Me.TrayStripMenuCopyDate11, Me.TrayStripMenuCopyDate12, Me.TrayStripMenuCopyDate13, Me.TrayStripMenuCopyDate14, Me.TrayStripMenuCopyDate15, Me.TrayStripMenuCMBseparator})
        Me.TrayStripMenuCopyDate.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_CopyDate
        Me.TrayStripMenuCopyDate.Name = "TrayStripMenuCopyDate"
        Me.TrayStripMenuCopyDate.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuCopyDate.Text = "کپی تاریخ"
        '
        'TrayStripMenuCopyDate1
        '
        Me.TrayStripMenuCopyDate1.Name = "TrayStripMenuCopyDate1"
        Me.TrayStripMenuCopyDate1.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate1.Text = "1"
        '
        'TrayStripMenuCopyDate2
        '
        Me.TrayStripMenuCopyDate2.Name = "TrayStripMenuCopyDate2"
        Me.TrayStripMenuCopyDate2.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate2.Text = "2"
        '
        'TrayStripMenuCopyDate3
        '
        Me.TrayStripMenuCopyDate3.Name = "TrayStripMenuCopyDate3"
        Me.TrayStripMenuCopyDate3.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate3.Text = "3"
        '
        'TrayStripMenuCopyDate4
        '
        Me.TrayStripMenuCopyDate4.Name = "TrayStripMenuCopyDate4"
        Me.TrayStripMenuCopyDate4.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate4.Text = "4"
        '
        'TrayStripMenuCopyDate5
        '
        Me.TrayStripMenuCopyDate5.Name = "TrayStripMenuCopyDate5"
        Me.TrayStripMenuCopyDate5.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate5.Text = "5"
        '
        'TrayStripMenuCopyDate6
        '
        Me.TrayStripMenuCopyDate6.Name = "TrayStripMenuCopyDate6"
        Me.TrayStripMenuCopyDate6.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate6.Text = "6"
        '
        'TrayStripMenuCopyDate7
        '
        Me.TrayStripMenuCopyDate7.Name = "TrayStripMenuCopyDate7"
        Me.TrayStripMenuCopyDate7.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate7.Text = "7"
        '
        'TrayStripMenuCopyDate8
        '
        Me.TrayStripMenuCopyDate8.Name = "TrayStripMenuCopyDate8"
        Me.TrayStripMenuCopyDate8.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate8.Text = "8"
        '
        'TrayStripMenuCopyDate9
        '
        Me.TrayStripMenuCopyDate9.Name = "TrayStripMenuCopyDate9"
        Me.TrayStripMenuCopyDate9.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate9.Text = "9"
        '
        'TrayStripMenuCopyDate10
        '
        Me.TrayStripMenuCopyDate10.Name = "TrayStripMenuCopyDate10"
        Me.TrayStripMenuCopyDate10.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate10.Text = "10"
        '
        'TrayStripMenuCopyDate11
        '
        Me.TrayStripMenuCopyDate11.Name = "TrayStripMenuCopyDate11"
        Me.TrayStripMenuCopyDate11.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate11.Text = "11"
        '
        'TrayStripMenuCopyDate12
        '
        Me.TrayStripMenuCopyDate12.Name = "TrayStripMenuCopyDate12"
        Me.TrayStripMenuCopyDate12.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate12.Text = "12"
        '
        'TrayStripMenuCopyDate13
        '
        Me.TrayStripMenuCopyDate13.Name = "TrayStripMenuCopyDate13"
        Me.TrayStripMenuCopyDate13.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate13.Text = "13"
        '
        'TrayStripMenuCopyDate14
        '
        Me.TrayStripMenuCopyDate14.Name = "TrayStripMenuCopyDate14"
        Me.TrayStripMenuCopyDate14.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate14.Text = "14"
        '
        'TrayStripMenuCopyDate15
        '
        Me.TrayStripMenuCopyDate15.Name = "TrayStripMenuCopyDate15"
        Me.TrayStripMenuCopyDate15.Size = New System.Drawing.Size(181, 22)
        Me.TrayStripMenuCopyDate15.Text = "15"
        '
        'TrayStripMenuCMBseparator
        '
        Me.TrayStripMenuCMBseparator.Items.AddRange(New Object() {"/", "-", " ", "\", ",", "،"})
        Me.TrayStripMenuCMBseparator.Name = "TrayStripMenuCMBseparator"
        Me.TrayStripMenuCMBseparator.Size = New System.Drawing.Size(121, 23)
        Me.TrayStripMenuCMBseparator.Text = "/"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(158, 6)
        '
        'TrayStripMenuTools
        '
        Me.TrayStripMenuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayStripMenuDateConvertor, Me.TrayStripMenuEventsEditor})
        Me.TrayStripMenuTools.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_Tools
        Me.TrayStripMenuTools.Name = "TrayStripMenuTools"
        Me.TrayStripMenuTools.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuTools.Text = "ابزارها"
        '
        'TrayStripMenuDateConvertor
        '
        Me.TrayStripMenuDateConvertor.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_DateConvertor
        Me.TrayStripMenuDateConvertor.Name = "TrayStripMenuDateConvertor"
        Me.TrayStripMenuDateConvertor.Size = New System.Drawing.Size(148, 22)
        Me.TrayStripMenuDateConvertor.Text = "مبدل تاریخ"
        '
        'TrayStripMenuEventsEditor
        '
        Me.TrayStripMenuEventsEditor.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_EventsEditor
        Me.TrayStripMenuEventsEditor.Name = "TrayStripMenuEventsEditor"
        Me.TrayStripMenuEventsEditor.Size = New System.Drawing.Size(148, 22)
        Me.TrayStripMenuEventsEditor.Text = "ویرایشگر رویداد"
        '
        'TrayStripMenuOptions
        '
        Me.TrayStripMenuOptions.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_options
        Me.TrayStripMenuOptions.Name = "TrayStripMenuOptions"
        Me.TrayStripMenuOptions.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuOptions.Text = "تنظیمات"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(158, 6)
        '
        'TrayStripMenuHelp
        '
        Me.TrayStripMenuHelp.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_help
        Me.TrayStripMenuHelp.Name = "TrayStripMenuHelp"
        Me.TrayStripMenuHelp.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuHelp.Text = "راهنما"
        '
        'TrayStripMenuRegister
        '
        Me.TrayStripMenuRegister.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_Register
        Me.TrayStripMenuRegister.Name = "TrayStripMenuRegister"
        Me.TrayStripMenuRegister.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuRegister.Text = "فعال سازی"
        '
        'TrayStripMenuAbout
        '
        Me.TrayStripMenuAbout.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_About
        Me.TrayStripMenuAbout.Name = "TrayStripMenuAbout"
        Me.TrayStripMenuAbout.Size = New System.Drawing.Size(161, 22)
        Me.TrayStripMenuAbout.Text = "درباره برنامه"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(158, 6)
        '
        'TrayStripMenuExit
        '
        Me.TrayStripMenuExit.Image = Global.JalaliCalendar.My.Resources.Resources.contextmenu_exit
        Me.TrayStripMenuExit.Name = "TrayStripMenuExit"
        Me.TrayStripMenuExit.Size = New System.Drawing.Size(161, 22)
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
        'imglstTaskPeriority
        '
        Me.imglstTaskPeriority.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imglstTaskPeriority.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglstTaskPeriority.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblUnregisteredFont
        '
        Me.lblUnregisteredFont.AutoSize = True
        Me.lblUnregisteredFont.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnregisteredFont.Location = New System.Drawing.Point(109, 5)
        Me.lblUnregisteredFont.Name = "lblUnregisteredFont"
        Me.lblUnregisteredFont.Size = New System.Drawing.Size(45, 16)
        Me.lblUnregisteredFont.TabIndex = 1
        Me.lblUnregisteredFont.Text = "Label1"
        Me.lblUnregisteredFont.Visible = False
        '
        'frmMainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Orchid
        Me.ClientSize = New System.Drawing.Size(116, 37)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblUnregisteredFont)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = Global.JalaliCalendar.My.Resources.Resources.calendaricon
        Me.Location = New System.Drawing.Point(-200, 0)
        Me.Name = "frmMainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TrayContextMenu.ResumeLayout(False)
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
    Friend WithEvents ToolStripMenuTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrayStripMenuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imglstTaskPeriority As System.Windows.Forms.ImageList
    Friend WithEvents TrayStripMenuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuDateConvertor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuEventsEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuWallpaperManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuStartWallpaperManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCMBseparator As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TrayStripMenuChangeWallpaper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrayStripMenuRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayStripMenuCalPaperPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblUnregisteredFont As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuStopChangeWallpaper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuScreenSaver As System.Windows.Forms.ToolStripMenuItem
End Class
