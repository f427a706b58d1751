<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlarm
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
        Me.lblAlarmTitle = New System.Windows.Forms.Label
        Me.lblAlwaysOnTop = New System.Windows.Forms.Label
        Me.lblAlarmTime = New System.Windows.Forms.Label
        Me.lblCurrentAlarmNumber = New System.Windows.Forms.Label
        Me.lblNextAlarm = New System.Windows.Forms.Label
        Me.lblPrevAlarm = New System.Windows.Forms.Label
        Me.panelBody = New System.Windows.Forms.Panel
        Me.lblAlarmDetails = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panelTop = New System.Windows.Forms.Panel
        Me.panelTitleAndTime = New System.Windows.Forms.Panel
        Me.panelBottom = New System.Windows.Forms.Panel
        Me.lblTimerStatus = New System.Windows.Forms.Label
        Me.btnSysRun = New System.Windows.Forms.Button
        Me.btnSysCancel = New System.Windows.Forms.Button
        Me.TimerSYS = New System.Windows.Forms.Timer(Me.components)
        Me.lblDeleteTask = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panelBody.SuspendLayout()
        Me.panelTop.SuspendLayout()
        Me.panelTitleAndTime.SuspendLayout()
        Me.panelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAlarmTitle
        '
        Me.lblAlarmTitle.AutoEllipsis = True
        Me.lblAlarmTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAlarmTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlarmTitle.Location = New System.Drawing.Point(70, 0)
        Me.lblAlarmTitle.Name = "lblAlarmTitle"
        Me.lblAlarmTitle.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblAlarmTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAlarmTitle.Size = New System.Drawing.Size(231, 23)
        Me.lblAlarmTitle.TabIndex = 0
        Me.lblAlarmTitle.Text = "هشدار"
        Me.lblAlarmTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlwaysOnTop
        '
        Me.lblAlwaysOnTop.BackColor = System.Drawing.Color.Transparent
        Me.lblAlwaysOnTop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAlwaysOnTop.Location = New System.Drawing.Point(12, 12)
        Me.lblAlwaysOnTop.Name = "lblAlwaysOnTop"
        Me.lblAlwaysOnTop.Size = New System.Drawing.Size(20, 20)
        Me.lblAlwaysOnTop.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lblAlwaysOnTop, "پنجره همیشه در جلو")
        '
        'lblAlarmTime
        '
        Me.lblAlarmTime.AutoEllipsis = True
        Me.lblAlarmTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAlarmTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlarmTime.Location = New System.Drawing.Point(0, 0)
        Me.lblAlarmTime.Name = "lblAlarmTime"
        Me.lblAlarmTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAlarmTime.Size = New System.Drawing.Size(72, 23)
        Me.lblAlarmTime.TabIndex = 0
        Me.lblAlarmTime.Text = "00:00"
        Me.lblAlarmTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentAlarmNumber
        '
        Me.lblCurrentAlarmNumber.AutoEllipsis = True
        Me.lblCurrentAlarmNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentAlarmNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCurrentAlarmNumber.Location = New System.Drawing.Point(217, 9)
        Me.lblCurrentAlarmNumber.Name = "lblCurrentAlarmNumber"
        Me.lblCurrentAlarmNumber.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCurrentAlarmNumber.Size = New System.Drawing.Size(45, 23)
        Me.lblCurrentAlarmNumber.TabIndex = 0
        Me.lblCurrentAlarmNumber.Text = "0/1"
        Me.lblCurrentAlarmNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNextAlarm
        '
        Me.lblNextAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblNextAlarm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNextAlarm.Image = My.Resources.calbutton_nextMonth
        Me.lblNextAlarm.Location = New System.Drawing.Point(191, 12)
        Me.lblNextAlarm.Name = "lblNextAlarm"
        Me.lblNextAlarm.Size = New System.Drawing.Size(20, 20)
        Me.lblNextAlarm.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lblNextAlarm, "وظیفه بعدی")
        '
        'lblPrevAlarm
        '
        Me.lblPrevAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblPrevAlarm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrevAlarm.Image = My.Resources.calbutton_prevMonth
        Me.lblPrevAlarm.Location = New System.Drawing.Point(268, 12)
        Me.lblPrevAlarm.Name = "lblPrevAlarm"
        Me.lblPrevAlarm.Size = New System.Drawing.Size(20, 20)
        Me.lblPrevAlarm.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lblPrevAlarm, "وظیفه قبلی")
        '
        'panelBody
        '
        Me.panelBody.AutoScroll = True
        Me.panelBody.BackColor = System.Drawing.Color.Transparent
        Me.panelBody.Controls.Add(Me.lblAlarmDetails)
        Me.panelBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelBody.Location = New System.Drawing.Point(0, 64)
        Me.panelBody.MaximumSize = New System.Drawing.Size(300, 144)
        Me.panelBody.Name = "panelBody"
        Me.panelBody.Padding = New System.Windows.Forms.Padding(5)
        Me.panelBody.Size = New System.Drawing.Size(300, 109)
        Me.panelBody.TabIndex = 3
        '
        'lblAlarmDetails
        '
        Me.lblAlarmDetails.AutoSize = True
        Me.lblAlarmDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblAlarmDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAlarmDetails.Location = New System.Drawing.Point(5, 5)
        Me.lblAlarmDetails.MaximumSize = New System.Drawing.Size(290, 800)
        Me.lblAlarmDetails.MinimumSize = New System.Drawing.Size(290, 50)
        Me.lblAlarmDetails.Name = "lblAlarmDetails"
        Me.lblAlarmDetails.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAlarmDetails.Size = New System.Drawing.Size(290, 50)
        Me.lblAlarmDetails.TabIndex = 1
        Me.lblAlarmDetails.Text = "هشدار"
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'panelTop
        '
        Me.panelTop.Controls.Add(Me.lblDeleteTask)
        Me.panelTop.Controls.Add(Me.lblAlwaysOnTop)
        Me.panelTop.Controls.Add(Me.lblCurrentAlarmNumber)
        Me.panelTop.Controls.Add(Me.lblNextAlarm)
        Me.panelTop.Controls.Add(Me.lblPrevAlarm)
        Me.panelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTop.Location = New System.Drawing.Point(0, 0)
        Me.panelTop.Name = "panelTop"
        Me.panelTop.Size = New System.Drawing.Size(300, 41)
        Me.panelTop.TabIndex = 4
        '
        'panelTitleAndTime
        '
        Me.panelTitleAndTime.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panelTitleAndTime.Controls.Add(Me.lblAlarmTitle)
        Me.panelTitleAndTime.Controls.Add(Me.lblAlarmTime)
        Me.panelTitleAndTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTitleAndTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.panelTitleAndTime.Location = New System.Drawing.Point(0, 41)
        Me.panelTitleAndTime.Name = "panelTitleAndTime"
        Me.panelTitleAndTime.Size = New System.Drawing.Size(300, 23)
        Me.panelTitleAndTime.TabIndex = 5
        '
        'panelBottom
        '
        Me.panelBottom.Controls.Add(Me.lblTimerStatus)
        Me.panelBottom.Controls.Add(Me.btnSysRun)
        Me.panelBottom.Controls.Add(Me.btnSysCancel)
        Me.panelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelBottom.Location = New System.Drawing.Point(0, 173)
        Me.panelBottom.Name = "panelBottom"
        Me.panelBottom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelBottom.Size = New System.Drawing.Size(300, 41)
        Me.panelBottom.TabIndex = 6
        Me.panelBottom.Visible = False
        '
        'lblTimerStatus
        '
        Me.lblTimerStatus.AutoSize = True
        Me.lblTimerStatus.Location = New System.Drawing.Point(120, 14)
        Me.lblTimerStatus.Name = "lblTimerStatus"
        Me.lblTimerStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblTimerStatus.TabIndex = 1
        '
        'btnSysRun
        '
        Me.btnSysRun.Location = New System.Drawing.Point(56, 5)
        Me.btnSysRun.Name = "btnSysRun"
        Me.btnSysRun.Size = New System.Drawing.Size(45, 30)
        Me.btnSysRun.TabIndex = 0
        Me.btnSysRun.Text = "اجرا"
        Me.btnSysRun.UseVisualStyleBackColor = True
        '
        'btnSysCancel
        '
        Me.btnSysCancel.Location = New System.Drawing.Point(5, 5)
        Me.btnSysCancel.Name = "btnSysCancel"
        Me.btnSysCancel.Size = New System.Drawing.Size(45, 30)
        Me.btnSysCancel.TabIndex = 0
        Me.btnSysCancel.Text = "لغو"
        Me.btnSysCancel.UseVisualStyleBackColor = True
        '
        'TimerSYS
        '
        Me.TimerSYS.Interval = 1000
        '
        'lblDeleteTask
        '
        Me.lblDeleteTask.BackColor = System.Drawing.Color.Transparent
        Me.lblDeleteTask.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDeleteTask.Image = My.Resources.calbutton_exit
        Me.lblDeleteTask.Location = New System.Drawing.Point(38, 12)
        Me.lblDeleteTask.Name = "lblDeleteTask"
        Me.lblDeleteTask.Size = New System.Drawing.Size(20, 20)
        Me.lblDeleteTask.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.lblDeleteTask, "حذف وظیفه")
        '
        'frmAlarm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(300, 214)
        Me.Controls.Add(Me.panelBody)
        Me.Controls.Add(Me.panelTitleAndTime)
        Me.Controls.Add(Me.panelTop)
        Me.Controls.Add(Me.panelBottom)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.calendaricon
        Me.MaximizeBox = False
        Me.Name = "frmAlarm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "هشدار"
        Me.TopMost = True
        Me.panelBody.ResumeLayout(False)
        Me.panelBody.PerformLayout()
        Me.panelTop.ResumeLayout(False)
        Me.panelTitleAndTime.ResumeLayout(False)
        Me.panelBottom.ResumeLayout(False)
        Me.panelBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblAlarmTitle As System.Windows.Forms.Label
    Friend WithEvents lblAlwaysOnTop As System.Windows.Forms.Label
    Friend WithEvents lblAlarmTime As System.Windows.Forms.Label
    Friend WithEvents lblCurrentAlarmNumber As System.Windows.Forms.Label
    Friend WithEvents lblNextAlarm As System.Windows.Forms.Label
    Friend WithEvents lblPrevAlarm As System.Windows.Forms.Label
    Friend WithEvents panelBody As System.Windows.Forms.Panel
    Friend WithEvents lblAlarmDetails As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents panelTop As System.Windows.Forms.Panel
    Friend WithEvents panelTitleAndTime As System.Windows.Forms.Panel
    Friend WithEvents panelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnSysRun As System.Windows.Forms.Button
    Friend WithEvents btnSysCancel As System.Windows.Forms.Button
    Friend WithEvents lblTimerStatus As System.Windows.Forms.Label
    Friend WithEvents TimerSYS As System.Windows.Forms.Timer
    Friend WithEvents lblDeleteTask As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
