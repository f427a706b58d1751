<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
      Me.components = New System.ComponentModel.Container()
      Me.picBox = New System.Windows.Forms.PictureBox()
      Me.lstPictures = New System.Windows.Forms.ListBox()
      Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
      Me.lblToday = New System.Windows.Forms.Label()
      Me.lblOtherDay = New System.Windows.Forms.Label()
      Me.lblTodayMiladi = New System.Windows.Forms.Label()
      Me.lblHoliday = New System.Windows.Forms.Label()
      CType(Me.picBox, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'picBox
      '
      Me.picBox.BackColor = System.Drawing.Color.Transparent
      Me.picBox.Dock = System.Windows.Forms.DockStyle.Fill
      Me.picBox.Location = New System.Drawing.Point(0, 0)
      Me.picBox.Name = "picBox"
      Me.picBox.Size = New System.Drawing.Size(590, 359)
      Me.picBox.TabIndex = 1
      Me.picBox.TabStop = False
      '
      'lstPictures
      '
      Me.lstPictures.FormattingEnabled = True
      Me.lstPictures.Location = New System.Drawing.Point(-52, -45)
      Me.lstPictures.Name = "lstPictures"
      Me.lstPictures.Size = New System.Drawing.Size(120, 95)
      Me.lstPictures.TabIndex = 2
      Me.lstPictures.Visible = False
      '
      'Timer1
      '
      Me.Timer1.Enabled = True
      Me.Timer1.Interval = 5000
      '
      'lblToday
      '
      Me.lblToday.AutoSize = True
      Me.lblToday.BackColor = System.Drawing.Color.Transparent
      Me.lblToday.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
      Me.lblToday.ForeColor = System.Drawing.Color.Chartreuse
      Me.lblToday.Location = New System.Drawing.Point(204, 34)
      Me.lblToday.Name = "lblToday"
      Me.lblToday.Size = New System.Drawing.Size(70, 32)
      Me.lblToday.TabIndex = 3
      Me.lblToday.Text = "امروز"
      Me.lblToday.Visible = False
      '
      'lblOtherDay
      '
      Me.lblOtherDay.AutoSize = True
      Me.lblOtherDay.BackColor = System.Drawing.Color.Transparent
      Me.lblOtherDay.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
      Me.lblOtherDay.ForeColor = System.Drawing.Color.Gainsboro
      Me.lblOtherDay.Location = New System.Drawing.Point(204, 85)
      Me.lblOtherDay.Name = "lblOtherDay"
      Me.lblOtherDay.Size = New System.Drawing.Size(128, 32)
      Me.lblOtherDay.TabIndex = 3
      Me.lblOtherDay.Text = "روز معمولی"
      Me.lblOtherDay.Visible = False
      '
      'lblTodayMiladi
      '
      Me.lblTodayMiladi.AutoSize = True
      Me.lblTodayMiladi.BackColor = System.Drawing.Color.Transparent
      Me.lblTodayMiladi.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
      Me.lblTodayMiladi.ForeColor = System.Drawing.Color.OliveDrab
      Me.lblTodayMiladi.Location = New System.Drawing.Point(179, 130)
      Me.lblTodayMiladi.Name = "lblTodayMiladi"
      Me.lblTodayMiladi.Size = New System.Drawing.Size(114, 22)
      Me.lblTodayMiladi.TabIndex = 3
      Me.lblTodayMiladi.Text = "Today Miladi"
      Me.lblTodayMiladi.Visible = False
      '
      'lblHoliday
      '
      Me.lblHoliday.AutoSize = True
      Me.lblHoliday.BackColor = System.Drawing.Color.Transparent
      Me.lblHoliday.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
      Me.lblHoliday.ForeColor = System.Drawing.Color.LightSalmon
      Me.lblHoliday.Location = New System.Drawing.Point(256, 187)
      Me.lblHoliday.Name = "lblHoliday"
      Me.lblHoliday.Size = New System.Drawing.Size(116, 32)
      Me.lblHoliday.TabIndex = 3
      Me.lblHoliday.Text = "روز تعطیل"
      Me.lblHoliday.Visible = False
      '
      'frmMain
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.Black
      Me.ClientSize = New System.Drawing.Size(590, 359)
      Me.ControlBox = False
      Me.Controls.Add(Me.lblTodayMiladi)
      Me.Controls.Add(Me.lblHoliday)
      Me.Controls.Add(Me.lblOtherDay)
      Me.Controls.Add(Me.lblToday)
      Me.Controls.Add(Me.lstPictures)
      Me.Controls.Add(Me.picBox)
      Me.Icon = Global.ScreenSaver_JalaliCalendar.My.Resources.Resources.monitor_on
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmMain"
      Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
      CType(Me.picBox, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents picBox As System.Windows.Forms.PictureBox
   Friend WithEvents lstPictures As System.Windows.Forms.ListBox
   Friend WithEvents Timer1 As System.Windows.Forms.Timer
   Friend WithEvents lblToday As System.Windows.Forms.Label
   Friend WithEvents lblOtherDay As System.Windows.Forms.Label
   Friend WithEvents lblTodayMiladi As System.Windows.Forms.Label
   Friend WithEvents lblHoliday As System.Windows.Forms.Label

End Class
