<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDate
    Inherits JalaliCalendar._DesktopLevelForm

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
        Me.panelBody = New System.Windows.Forms.Panel()
        Me.panelMemo = New System.Windows.Forms.Panel()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.lblMemoTitle = New System.Windows.Forms.Label()
        Me.panelOughat = New System.Windows.Forms.Panel()
        Me.lblOughatTime = New System.Windows.Forms.Label()
        Me.lblOughat = New System.Windows.Forms.Label()
        Me.lblOughatTitle = New System.Windows.Forms.Label()
        Me.panelDate = New System.Windows.Forms.Panel()
        Me.lblEvent = New System.Windows.Forms.Label()
        Me.lblDateHijriGreg = New System.Windows.Forms.Label()
        Me.panelJalaliDate = New System.Windows.Forms.Panel()
        Me.lblJalaliDateDay = New System.Windows.Forms.Label()
        Me.lblJalaliDateMonth = New System.Windows.Forms.Label()
        Me.lblJalaliDateYear = New System.Windows.Forms.Label()
        Me.lblDateTitle = New System.Windows.Forms.Label()
        Me.panelTask = New System.Windows.Forms.Panel()
        Me.trvTask = New System.Windows.Forms.TreeView()
        Me.lblTaskTitle = New System.Windows.Forms.Label()
        Me.panelHeader = New System.Windows.Forms.Panel()
        Me.lblCurrentDate = New System.Windows.Forms.Label()
        Me.panelTopBox = New System.Windows.Forms.Panel()
        Me.lblPrevDay = New System.Windows.Forms.Label()
        Me.lblToday = New System.Windows.Forms.Label()
        Me.lblNextDay = New System.Windows.Forms.Label()
        Me.lblDesktopLevel = New System.Windows.Forms.Label()
        Me.lblTopBarClose = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panelBody.SuspendLayout()
        Me.panelMemo.SuspendLayout()
        Me.panelOughat.SuspendLayout()
        Me.panelDate.SuspendLayout()
        Me.panelJalaliDate.SuspendLayout()
        Me.panelTask.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        Me.panelTopBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelBody
        '
        Me.panelBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelBody.BackColor = System.Drawing.Color.White
        Me.panelBody.Controls.Add(Me.panelMemo)
        Me.panelBody.Controls.Add(Me.panelOughat)
        Me.panelBody.Controls.Add(Me.panelDate)
        Me.panelBody.Controls.Add(Me.panelTask)
        Me.panelBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelBody.ForeColor = System.Drawing.Color.DimGray
        Me.panelBody.Location = New System.Drawing.Point(1, 27)
        Me.panelBody.Name = "panelBody"
        Me.panelBody.Size = New System.Drawing.Size(282, 376)
        Me.panelBody.TabIndex = 25
        '
        'panelMemo
        '
        Me.panelMemo.BackColor = System.Drawing.Color.Lavender
        Me.panelMemo.Controls.Add(Me.lblMemo)
        Me.panelMemo.Controls.Add(Me.lblMemoTitle)
        Me.panelMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelMemo.Location = New System.Drawing.Point(0, 100)
        Me.panelMemo.Name = "panelMemo"
        Me.panelMemo.Padding = New System.Windows.Forms.Padding(5)
        Me.panelMemo.Size = New System.Drawing.Size(194, 164)
        Me.panelMemo.TabIndex = 35
        '
        'lblMemo
        '
        Me.lblMemo.AutoEllipsis = True
        Me.lblMemo.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMemo.Location = New System.Drawing.Point(5, 25)
        Me.lblMemo.MaximumSize = New System.Drawing.Size(0, 200)
        Me.lblMemo.MinimumSize = New System.Drawing.Size(0, 30)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(184, 134)
        Me.lblMemo.TabIndex = 30
        Me.lblMemo.Text = "متن یادداشت"
        Me.lblMemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMemoTitle
        '
        Me.lblMemoTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblMemoTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMemoTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblMemoTitle.Location = New System.Drawing.Point(5, 5)
        Me.lblMemoTitle.Name = "lblMemoTitle"
        Me.lblMemoTitle.Size = New System.Drawing.Size(184, 20)
        Me.lblMemoTitle.TabIndex = 29
        Me.lblMemoTitle.Text = "یادداشت"
        Me.lblMemoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelOughat
        '
        Me.panelOughat.AutoSize = True
        Me.panelOughat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelOughat.BackColor = System.Drawing.Color.LightYellow
        Me.panelOughat.Controls.Add(Me.lblOughatTime)
        Me.panelOughat.Controls.Add(Me.lblOughat)
        Me.panelOughat.Controls.Add(Me.lblOughatTitle)
        Me.panelOughat.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelOughat.Location = New System.Drawing.Point(194, 100)
        Me.panelOughat.Name = "panelOughat"
        Me.panelOughat.Padding = New System.Windows.Forms.Padding(5)
        Me.panelOughat.Size = New System.Drawing.Size(88, 164)
        Me.panelOughat.TabIndex = 34
        '
        'lblOughatTime
        '
        Me.lblOughatTime.AutoSize = True
        Me.lblOughatTime.BackColor = System.Drawing.Color.Transparent
        Me.lblOughatTime.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOughatTime.Location = New System.Drawing.Point(5, 19)
        Me.lblOughatTime.MaximumSize = New System.Drawing.Size(120, 200)
        Me.lblOughatTime.Name = "lblOughatTime"
        Me.lblOughatTime.Size = New System.Drawing.Size(44, 14)
        Me.lblOughatTime.TabIndex = 29
        Me.lblOughatTime.Text = "ساعات"
        '
        'lblOughat
        '
        Me.lblOughat.AutoSize = True
        Me.lblOughat.BackColor = System.Drawing.Color.Transparent
        Me.lblOughat.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOughat.Location = New System.Drawing.Point(49, 19)
        Me.lblOughat.MaximumSize = New System.Drawing.Size(120, 200)
        Me.lblOughat.Name = "lblOughat"
        Me.lblOughat.Size = New System.Drawing.Size(34, 14)
        Me.lblOughat.TabIndex = 28
        Me.lblOughat.Text = "اوقات"
        '
        'lblOughatTitle
        '
        Me.lblOughatTitle.AutoSize = True
        Me.lblOughatTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblOughatTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOughatTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblOughatTitle.Location = New System.Drawing.Point(5, 5)
        Me.lblOughatTitle.Name = "lblOughatTitle"
        Me.lblOughatTitle.Size = New System.Drawing.Size(80, 14)
        Me.lblOughatTitle.TabIndex = 27
        Me.lblOughatTitle.Text = "شهر انتخابی"
        Me.lblOughatTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelDate
        '
        Me.panelDate.BackColor = System.Drawing.Color.AntiqueWhite
        Me.panelDate.Controls.Add(Me.lblEvent)
        Me.panelDate.Controls.Add(Me.lblDateHijriGreg)
        Me.panelDate.Controls.Add(Me.panelJalaliDate)
        Me.panelDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelDate.Location = New System.Drawing.Point(0, 0)
        Me.panelDate.Name = "panelDate"
        Me.panelDate.Size = New System.Drawing.Size(282, 100)
        Me.panelDate.TabIndex = 33
        '
        'lblEvent
        '
        Me.lblEvent.AutoEllipsis = True
        Me.lblEvent.BackColor = System.Drawing.Color.Transparent
        Me.lblEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEvent.Location = New System.Drawing.Point(0, 31)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(200, 69)
        Me.lblEvent.TabIndex = 30
        Me.lblEvent.Text = "لیست رویدادهای روز جاری"
        '
        'lblDateHijriGreg
        '
        Me.lblDateHijriGreg.BackColor = System.Drawing.Color.Transparent
        Me.lblDateHijriGreg.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDateHijriGreg.Location = New System.Drawing.Point(0, 0)
        Me.lblDateHijriGreg.MinimumSize = New System.Drawing.Size(0, 20)
        Me.lblDateHijriGreg.Name = "lblDateHijriGreg"
        Me.lblDateHijriGreg.Size = New System.Drawing.Size(200, 31)
        Me.lblDateHijriGreg.TabIndex = 31
        Me.lblDateHijriGreg.Text = "تاریخ قمری" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "تاریخ میلادی"
        '
        'panelJalaliDate
        '
        Me.panelJalaliDate.BackColor = System.Drawing.Color.LightGreen
        Me.panelJalaliDate.Controls.Add(Me.lblJalaliDateDay)
        Me.panelJalaliDate.Controls.Add(Me.lblJalaliDateMonth)
        Me.panelJalaliDate.Controls.Add(Me.lblJalaliDateYear)
        Me.panelJalaliDate.Controls.Add(Me.lblDateTitle)
        Me.panelJalaliDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelJalaliDate.Location = New System.Drawing.Point(200, 0)
        Me.panelJalaliDate.Name = "panelJalaliDate"
        Me.panelJalaliDate.Size = New System.Drawing.Size(82, 100)
        Me.panelJalaliDate.TabIndex = 33
        '
        'lblJalaliDateDay
        '
        Me.lblJalaliDateDay.BackColor = System.Drawing.Color.Transparent
        Me.lblJalaliDateDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblJalaliDateDay.Font = New System.Drawing.Font("Tahoma", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblJalaliDateDay.Location = New System.Drawing.Point(0, 20)
        Me.lblJalaliDateDay.Margin = New System.Windows.Forms.Padding(5)
        Me.lblJalaliDateDay.MinimumSize = New System.Drawing.Size(0, 40)
        Me.lblJalaliDateDay.Name = "lblJalaliDateDay"
        Me.lblJalaliDateDay.Size = New System.Drawing.Size(82, 40)
        Me.lblJalaliDateDay.TabIndex = 29
        Me.lblJalaliDateDay.Text = "31"
        Me.lblJalaliDateDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJalaliDateMonth
        '
        Me.lblJalaliDateMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblJalaliDateMonth.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblJalaliDateMonth.Location = New System.Drawing.Point(0, 60)
        Me.lblJalaliDateMonth.Margin = New System.Windows.Forms.Padding(5)
        Me.lblJalaliDateMonth.MinimumSize = New System.Drawing.Size(0, 20)
        Me.lblJalaliDateMonth.Name = "lblJalaliDateMonth"
        Me.lblJalaliDateMonth.Size = New System.Drawing.Size(82, 20)
        Me.lblJalaliDateMonth.TabIndex = 30
        Me.lblJalaliDateMonth.Text = "اردیبهشت"
        Me.lblJalaliDateMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJalaliDateYear
        '
        Me.lblJalaliDateYear.BackColor = System.Drawing.Color.Transparent
        Me.lblJalaliDateYear.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblJalaliDateYear.Location = New System.Drawing.Point(0, 80)
        Me.lblJalaliDateYear.Margin = New System.Windows.Forms.Padding(5)
        Me.lblJalaliDateYear.MinimumSize = New System.Drawing.Size(0, 20)
        Me.lblJalaliDateYear.Name = "lblJalaliDateYear"
        Me.lblJalaliDateYear.Size = New System.Drawing.Size(82, 20)
        Me.lblJalaliDateYear.TabIndex = 31
        Me.lblJalaliDateYear.Text = "1392"
        Me.lblJalaliDateYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDateTitle
        '
        Me.lblDateTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDateTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblDateTitle.Name = "lblDateTitle"
        Me.lblDateTitle.Size = New System.Drawing.Size(82, 20)
        Me.lblDateTitle.TabIndex = 32
        Me.lblDateTitle.Text = "امروز"
        Me.lblDateTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTask
        '
        Me.panelTask.BackColor = System.Drawing.Color.Azure
        Me.panelTask.Controls.Add(Me.trvTask)
        Me.panelTask.Controls.Add(Me.lblTaskTitle)
        Me.panelTask.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelTask.Location = New System.Drawing.Point(0, 264)
        Me.panelTask.Name = "panelTask"
        Me.panelTask.Padding = New System.Windows.Forms.Padding(5)
        Me.panelTask.Size = New System.Drawing.Size(282, 112)
        Me.panelTask.TabIndex = 36
        '
        'trvTask
        '
        Me.trvTask.BackColor = System.Drawing.Color.Azure
        Me.trvTask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.trvTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvTask.ForeColor = System.Drawing.Color.DimGray
        Me.trvTask.FullRowSelect = True
        Me.trvTask.Indent = 16
        Me.trvTask.Location = New System.Drawing.Point(5, 25)
        Me.trvTask.Name = "trvTask"
        Me.trvTask.PathSeparator = "/"
        Me.trvTask.RightToLeftLayout = True
        Me.trvTask.SelectedImageKey = "Category"
        Me.trvTask.ShowNodeToolTips = True
        Me.trvTask.ShowPlusMinus = False
        Me.trvTask.ShowRootLines = False
        Me.trvTask.Size = New System.Drawing.Size(272, 82)
        Me.trvTask.TabIndex = 32
        '
        'lblTaskTitle
        '
        Me.lblTaskTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTaskTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTaskTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblTaskTitle.Location = New System.Drawing.Point(5, 5)
        Me.lblTaskTitle.Name = "lblTaskTitle"
        Me.lblTaskTitle.Size = New System.Drawing.Size(272, 20)
        Me.lblTaskTitle.TabIndex = 31
        Me.lblTaskTitle.Text = "وظایف"
        Me.lblTaskTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelHeader
        '
        Me.panelHeader.BackColor = System.Drawing.Color.White
        Me.panelHeader.Controls.Add(Me.lblCurrentDate)
        Me.panelHeader.Controls.Add(Me.panelTopBox)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.ForeColor = System.Drawing.Color.DimGray
        Me.panelHeader.Location = New System.Drawing.Point(1, 1)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Padding = New System.Windows.Forms.Padding(5)
        Me.panelHeader.Size = New System.Drawing.Size(282, 26)
        Me.panelHeader.TabIndex = 26
        '
        'lblCurrentDate
        '
        Me.lblCurrentDate.AutoSize = True
        Me.lblCurrentDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCurrentDate.ForeColor = System.Drawing.Color.DarkGray
        Me.lblCurrentDate.Location = New System.Drawing.Point(247, 5)
        Me.lblCurrentDate.Name = "lblCurrentDate"
        Me.lblCurrentDate.Size = New System.Drawing.Size(30, 14)
        Me.lblCurrentDate.TabIndex = 8
        Me.lblCurrentDate.Text = "امروز"
        '
        'panelTopBox
        '
        Me.panelTopBox.AutoSize = True
        Me.panelTopBox.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelTopBox.Controls.Add(Me.lblPrevDay)
        Me.panelTopBox.Controls.Add(Me.lblToday)
        Me.panelTopBox.Controls.Add(Me.lblNextDay)
        Me.panelTopBox.Controls.Add(Me.lblDesktopLevel)
        Me.panelTopBox.Controls.Add(Me.lblTopBarClose)
        Me.panelTopBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.panelTopBox.Location = New System.Drawing.Point(5, 5)
        Me.panelTopBox.Name = "panelTopBox"
        Me.panelTopBox.Size = New System.Drawing.Size(80, 16)
        Me.panelTopBox.TabIndex = 7
        '
        'lblPrevDay
        '
        Me.lblPrevDay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrevDay.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPrevDay.Image = My.Resources.Resources.deskcal_prev_Transparent
        Me.lblPrevDay.Location = New System.Drawing.Point(64, 0)
        Me.lblPrevDay.Name = "lblPrevDay"
        Me.lblPrevDay.Size = New System.Drawing.Size(16, 16)
        Me.lblPrevDay.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.lblPrevDay, "روز قبل")
        '
        'lblToday
        '
        Me.lblToday.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblToday.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblToday.Image = My.Resources.Resources.deskcal_today_Transparent
        Me.lblToday.Location = New System.Drawing.Point(48, 0)
        Me.lblToday.Name = "lblToday"
        Me.lblToday.Size = New System.Drawing.Size(16, 16)
        Me.lblToday.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.lblToday, "امروز")
        '
        'lblNextDay
        '
        Me.lblNextDay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNextDay.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNextDay.Image = My.Resources.Resources.deskcal_next_Transparent
        Me.lblNextDay.Location = New System.Drawing.Point(32, 0)
        Me.lblNextDay.Name = "lblNextDay"
        Me.lblNextDay.Size = New System.Drawing.Size(16, 16)
        Me.lblNextDay.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.lblNextDay, "روز بعد")
        '
        'lblDesktopLevel
        '
        Me.lblDesktopLevel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDesktopLevel.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDesktopLevel.Image = My.Resources.Resources.deskcal_normal_Transparent
        Me.lblDesktopLevel.Location = New System.Drawing.Point(16, 0)
        Me.lblDesktopLevel.Name = "lblDesktopLevel"
        Me.lblDesktopLevel.Size = New System.Drawing.Size(16, 16)
        Me.lblDesktopLevel.TabIndex = 3
        '
        'lblTopBarClose
        '
        Me.lblTopBarClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTopBarClose.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTopBarClose.Image = My.Resources.Resources.deskcal_close_Transparent
        Me.lblTopBarClose.Location = New System.Drawing.Point(0, 0)
        Me.lblTopBarClose.Name = "lblTopBarClose"
        Me.lblTopBarClose.Size = New System.Drawing.Size(16, 16)
        Me.lblTopBarClose.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.lblTopBarClose, "بستن پنجره")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 2000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 20
        '
        'frmDate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(284, 404)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelBody)
        Me.Controls.Add(Me.panelHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ForeColor = System.Drawing.Color.DimGray
        Me.Icon = My.Resources.Resources.calendaricon
        Me.Location = New System.Drawing.Point(-500, 0)
        Me.Name = "frmDate"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.panelBody.ResumeLayout(False)
        Me.panelBody.PerformLayout()
        Me.panelMemo.ResumeLayout(False)
        Me.panelOughat.ResumeLayout(False)
        Me.panelOughat.PerformLayout()
        Me.panelDate.ResumeLayout(False)
        Me.panelJalaliDate.ResumeLayout(False)
        Me.panelTask.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        Me.panelHeader.PerformLayout()
        Me.panelTopBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelBody As System.Windows.Forms.Panel
    Friend WithEvents panelHeader As System.Windows.Forms.Panel
    Friend WithEvents lblOughatTitle As System.Windows.Forms.Label
    Friend WithEvents lblOughat As System.Windows.Forms.Label
    Friend WithEvents lblMemoTitle As System.Windows.Forms.Label
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents lblTaskTitle As System.Windows.Forms.Label
    Friend WithEvents trvTask As System.Windows.Forms.TreeView
    Friend WithEvents panelDate As System.Windows.Forms.Panel
    Friend WithEvents panelOughat As System.Windows.Forms.Panel
    Friend WithEvents lblOughatTime As System.Windows.Forms.Label
    Friend WithEvents panelTask As System.Windows.Forms.Panel
    Friend WithEvents panelMemo As System.Windows.Forms.Panel
    Friend WithEvents lblEvent As System.Windows.Forms.Label
    Friend WithEvents lblDateHijriGreg As System.Windows.Forms.Label
    Friend WithEvents panelJalaliDate As System.Windows.Forms.Panel
    Friend WithEvents lblJalaliDateDay As System.Windows.Forms.Label
    Friend WithEvents lblJalaliDateMonth As System.Windows.Forms.Label
    Friend WithEvents lblJalaliDateYear As System.Windows.Forms.Label
    Friend WithEvents lblDateTitle As System.Windows.Forms.Label
    Friend WithEvents lblDesktopLevel As System.Windows.Forms.Label
    Friend WithEvents lblNextDay As System.Windows.Forms.Label
    Friend WithEvents lblToday As System.Windows.Forms.Label
    Friend WithEvents lblPrevDay As System.Windows.Forms.Label
    Friend WithEvents panelTopBox As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblTopBarClose As System.Windows.Forms.Label
    Friend WithEvents lblCurrentDate As System.Windows.Forms.Label
End Class
