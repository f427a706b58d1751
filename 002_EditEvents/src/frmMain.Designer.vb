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
        Me.cmbCalType = New System.Windows.Forms.ComboBox()
        Me.cmbDay = New System.Windows.Forms.ComboBox()
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.chkHoliday = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEventText = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkShowInCal = New System.Windows.Forms.CheckBox()
        Me.TabControlContent = New System.Windows.Forms.TabControl()
        Me.tabPageEditEvent = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tabPageSearch = New System.Windows.Forms.TabPage()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.livSearch = New System.Windows.Forms.ListView()
        Me.clmMonthDay = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmDetails = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControlContent.SuspendLayout()
        Me.tabPageEditEvent.SuspendLayout()
        Me.tabPageSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbCalType
        '
        Me.cmbCalType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCalType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalType.FormattingEnabled = True
        Me.cmbCalType.Items.AddRange(New Object() {"رویدادهای ملی (تقویم خورشیدی)", "رویدادهای مذهبی (تقویم قمری)", "رویدادهای جهانی (تقویم میلادی)", "رویدادها و جشنهای باستانی ایران"})
        Me.cmbCalType.Location = New System.Drawing.Point(196, 19)
        Me.cmbCalType.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.cmbCalType.Name = "cmbCalType"
        Me.cmbCalType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbCalType.Size = New System.Drawing.Size(213, 21)
        Me.cmbCalType.TabIndex = 0
        '
        'cmbDay
        '
        Me.cmbDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDay.FormattingEnabled = True
        Me.cmbDay.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbDay.Location = New System.Drawing.Point(232, 60)
        Me.cmbDay.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.cmbDay.Name = "cmbDay"
        Me.cmbDay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbDay.Size = New System.Drawing.Size(93, 21)
        Me.cmbDay.TabIndex = 2
        '
        'cmbMonth
        '
        Me.cmbMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Location = New System.Drawing.Point(378, 60)
        Me.cmbMonth.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbMonth.Size = New System.Drawing.Size(93, 21)
        Me.cmbMonth.TabIndex = 1
        '
        'chkHoliday
        '
        Me.chkHoliday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkHoliday.AutoSize = True
        Me.chkHoliday.BackColor = System.Drawing.Color.Transparent
        Me.chkHoliday.Location = New System.Drawing.Point(84, 74)
        Me.chkHoliday.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkHoliday.Name = "chkHoliday"
        Me.chkHoliday.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkHoliday.Size = New System.Drawing.Size(71, 17)
        Me.chkHoliday.TabIndex = 3
        Me.chkHoliday.Text = "روز تعطیل"
        Me.chkHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHoliday.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(417, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "ویرایش بر اساس"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(479, 63)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ماه"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(333, 63)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "روز"
        '
        'txtEventText
        '
        Me.txtEventText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEventText.Location = New System.Drawing.Point(7, 121)
        Me.txtEventText.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtEventText.Multiline = True
        Me.txtEventText.Name = "txtEventText"
        Me.txtEventText.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEventText.Size = New System.Drawing.Size(490, 200)
        Me.txtEventText.TabIndex = 5
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(111, 325)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 32)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "ذخیره رویداد"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(7, 325)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 32)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "حذف رویداد"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(447, 99)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "متن رویداد"
        '
        'chkShowInCal
        '
        Me.chkShowInCal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowInCal.AutoSize = True
        Me.chkShowInCal.BackColor = System.Drawing.Color.Transparent
        Me.chkShowInCal.Location = New System.Drawing.Point(7, 95)
        Me.chkShowInCal.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkShowInCal.Name = "chkShowInCal"
        Me.chkShowInCal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkShowInCal.Size = New System.Drawing.Size(148, 17)
        Me.chkShowInCal.TabIndex = 4
        Me.chkShowInCal.Text = "عدم نمایش رویداد در تقویم"
        Me.chkShowInCal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowInCal.UseVisualStyleBackColor = False
        '
        'TabControlContent
        '
        Me.TabControlContent.Controls.Add(Me.tabPageEditEvent)
        Me.TabControlContent.Controls.Add(Me.tabPageSearch)
        Me.TabControlContent.Location = New System.Drawing.Point(12, 12)
        Me.TabControlContent.Name = "TabControlContent"
        Me.TabControlContent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControlContent.RightToLeftLayout = True
        Me.TabControlContent.SelectedIndex = 0
        Me.TabControlContent.Size = New System.Drawing.Size(516, 449)
        Me.TabControlContent.TabIndex = 9
        '
        'tabPageEditEvent
        '
        Me.tabPageEditEvent.Controls.Add(Me.Label5)
        Me.tabPageEditEvent.Controls.Add(Me.txtEventText)
        Me.tabPageEditEvent.Controls.Add(Me.btnDelete)
        Me.tabPageEditEvent.Controls.Add(Me.cmbMonth)
        Me.tabPageEditEvent.Controls.Add(Me.chkShowInCal)
        Me.tabPageEditEvent.Controls.Add(Me.cmbDay)
        Me.tabPageEditEvent.Controls.Add(Me.Label4)
        Me.tabPageEditEvent.Controls.Add(Me.cmbCalType)
        Me.tabPageEditEvent.Controls.Add(Me.chkHoliday)
        Me.tabPageEditEvent.Controls.Add(Me.btnSave)
        Me.tabPageEditEvent.Controls.Add(Me.Label3)
        Me.tabPageEditEvent.Controls.Add(Me.Label1)
        Me.tabPageEditEvent.Controls.Add(Me.Label2)
        Me.tabPageEditEvent.Location = New System.Drawing.Point(4, 22)
        Me.tabPageEditEvent.Name = "tabPageEditEvent"
        Me.tabPageEditEvent.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageEditEvent.Size = New System.Drawing.Size(508, 423)
        Me.tabPageEditEvent.TabIndex = 0
        Me.tabPageEditEvent.Text = "ویرایش رویدادها"
        Me.tabPageEditEvent.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(232, 366)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(268, 54)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "برای نمایش تغییرات ایجاد شده در تقویم، لازم است یک بار از برنامه تقویم خارج شده و" & _
    " مجددا آن را اجرا کنید."
        '
        'tabPageSearch
        '
        Me.tabPageSearch.Controls.Add(Me.btnSearch)
        Me.tabPageSearch.Controls.Add(Me.txtSearch)
        Me.tabPageSearch.Controls.Add(Me.livSearch)
        Me.tabPageSearch.Location = New System.Drawing.Point(4, 22)
        Me.tabPageSearch.Name = "tabPageSearch"
        Me.tabPageSearch.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageSearch.Size = New System.Drawing.Size(508, 423)
        Me.tabPageSearch.TabIndex = 1
        Me.tabPageSearch.Text = "جستجوی رویدادها"
        Me.tabPageSearch.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(6, 12)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(78, 23)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "جستجو"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(90, 14)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(412, 21)
        Me.txtSearch.TabIndex = 0
        '
        'livSearch
        '
        Me.livSearch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmMonthDay, Me.clmDetails})
        Me.livSearch.FullRowSelect = True
        Me.livSearch.GridLines = True
        Me.livSearch.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livSearch.Location = New System.Drawing.Point(6, 41)
        Me.livSearch.Name = "livSearch"
        Me.livSearch.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.livSearch.RightToLeftLayout = True
        Me.livSearch.Size = New System.Drawing.Size(496, 376)
        Me.livSearch.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.livSearch.TabIndex = 2
        Me.livSearch.UseCompatibleStateImageBehavior = False
        Me.livSearch.View = System.Windows.Forms.View.Details
        '
        'clmMonthDay
        '
        Me.clmMonthDay.Text = "روز"
        Me.clmMonthDay.Width = 74
        '
        'clmDetails
        '
        Me.clmDetails.Text = "توضیح"
        Me.clmDetails.Width = 384
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(540, 473)
        Me.Controls.Add(Me.TabControlContent)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.file_edit
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ویرایشگر رویداد تقویم خورشیدی 1.4.5 - شرکت نمونه"
        Me.TabControlContent.ResumeLayout(False)
        Me.tabPageEditEvent.ResumeLayout(False)
        Me.tabPageEditEvent.PerformLayout()
        Me.tabPageSearch.ResumeLayout(False)
        Me.tabPageSearch.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbCalType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDay As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents chkHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEventText As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkShowInCal As System.Windows.Forms.CheckBox
    Friend WithEvents TabControlContent As System.Windows.Forms.TabControl
    Friend WithEvents tabPageEditEvent As System.Windows.Forms.TabPage
    Friend WithEvents tabPageSearch As System.Windows.Forms.TabPage
    Friend WithEvents livSearch As System.Windows.Forms.ListView
    Friend WithEvents clmMonthDay As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDetails As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
