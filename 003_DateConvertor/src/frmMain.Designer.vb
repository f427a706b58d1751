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
        Me.TabControlPages = New System.Windows.Forms.TabControl()
        Me.TabPageConvertDate = New System.Windows.Forms.TabPage()
        Me.livDates = New System.Windows.Forms.ListView()
        Me.ColumnHeaderWeekDay = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderDate1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderDate2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderDate3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSaveList = New System.Windows.Forms.Button()
        Me.btnDeleteAll = New System.Windows.Forms.Button()
        Me.btnDeleteSelected = New System.Windows.Forms.Button()
        Me.panelConvertDateTop = New System.Windows.Forms.Panel()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.cmbCalType = New System.Windows.Forms.ComboBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.TabPageLog = New System.Windows.Forms.TabPage()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.TabPageCalculation = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSimpleConvertResult = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.masktxtSimpleConvertdate = New System.Windows.Forms.MaskedTextBox()
        Me.cmbSimpleConvertFromCal = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSimpleConvert = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblAddDateResult = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbDateAddCalType = New System.Windows.Forms.ComboBox()
        Me.masktxtAddDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnDateAddCal = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbDateInterval = New System.Windows.Forms.ComboBox()
        Me.nudAddToDate = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblDateDiffResult = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.masktxtToTime = New System.Windows.Forms.MaskedTextBox()
        Me.masktxtFromTime = New System.Windows.Forms.MaskedTextBox()
        Me.btnDateDiffCal = New System.Windows.Forms.Button()
        Me.cmbDateDiffCalType = New System.Windows.Forms.ComboBox()
        Me.masktxtFromDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkToDateNow = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.masktxtToDate = New System.Windows.Forms.MaskedTextBox()
        Me.chkFromDateNow = New System.Windows.Forms.CheckBox()
        Me.TabPageHelp = New System.Windows.Forms.TabPage()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.panelAbout = New System.Windows.Forms.Panel()
        Me.linkCylaNo = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControlPages.SuspendLayout()
        Me.TabPageConvertDate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panelConvertDateTop.SuspendLayout()
        Me.TabPageLog.SuspendLayout()
        Me.TabPageCalculation.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nudAddToDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPageHelp.SuspendLayout()
        Me.panelAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlPages
        '
        Me.TabControlPages.Controls.Add(Me.TabPageConvertDate)
        Me.TabControlPages.Controls.Add(Me.TabPageLog)
        Me.TabControlPages.Controls.Add(Me.TabPageCalculation)
        Me.TabControlPages.Controls.Add(Me.TabPageHelp)
        Me.TabControlPages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPages.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TabControlPages.Location = New System.Drawing.Point(5, 5)
        Me.TabControlPages.Name = "TabControlPages"
        Me.TabControlPages.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControlPages.RightToLeftLayout = True
        Me.TabControlPages.SelectedIndex = 0
        Me.TabControlPages.ShowToolTips = True
        Me.TabControlPages.Size = New System.Drawing.Size(782, 559)
        Me.TabControlPages.TabIndex = 0
        '
        'TabPageConvertDate
        '
        Me.TabPageConvertDate.Controls.Add(Me.livDates)
        Me.TabPageConvertDate.Controls.Add(Me.Panel1)
        Me.TabPageConvertDate.Controls.Add(Me.panelConvertDateTop)
        Me.TabPageConvertDate.Location = New System.Drawing.Point(4, 25)
        Me.TabPageConvertDate.Name = "TabPageConvertDate"
        Me.TabPageConvertDate.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConvertDate.Size = New System.Drawing.Size(774, 530)
        Me.TabPageConvertDate.TabIndex = 0
        Me.TabPageConvertDate.Text = "مبدل پیشرفته"
        Me.TabPageConvertDate.ToolTipText = "تبدیل تاریخهای خورشیدی، میلادی و قمری به یکدیگر"
        Me.TabPageConvertDate.UseVisualStyleBackColor = True
        '
        'livDates
        '
        Me.livDates.BackColor = System.Drawing.Color.White
        Me.livDates.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderWeekDay, Me.ColumnHeaderDate1, Me.ColumnHeaderDate2, Me.ColumnHeaderDate3})
        Me.livDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livDates.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.livDates.ForeColor = System.Drawing.Color.Black
        Me.livDates.FullRowSelect = True
        Me.livDates.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livDates.Location = New System.Drawing.Point(3, 33)
        Me.livDates.Name = "livDates"
        Me.livDates.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.livDates.RightToLeftLayout = True
        Me.livDates.ShowItemToolTips = True
        Me.livDates.Size = New System.Drawing.Size(768, 464)
        Me.livDates.TabIndex = 4
        Me.livDates.UseCompatibleStateImageBehavior = False
        Me.livDates.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderWeekDay
        '
        Me.ColumnHeaderWeekDay.Text = "روز هفته"
        Me.ColumnHeaderWeekDay.Width = 88
        '
        'ColumnHeaderDate1
        '
        Me.ColumnHeaderDate1.Text = "خورشیدی"
        Me.ColumnHeaderDate1.Width = 183
        '
        'ColumnHeaderDate2
        '
        Me.ColumnHeaderDate2.Text = "میلادی"
        Me.ColumnHeaderDate2.Width = 183
        '
        'ColumnHeaderDate3
        '
        Me.ColumnHeaderDate3.Text = "قمری"
        Me.ColumnHeaderDate3.Width = 183
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSaveList)
        Me.Panel1.Controls.Add(Me.btnDeleteAll)
        Me.Panel1.Controls.Add(Me.btnDeleteSelected)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 497)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 30)
        Me.Panel1.TabIndex = 30
        '
        'btnSaveList
        '
        Me.btnSaveList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveList.Location = New System.Drawing.Point(543, 0)
        Me.btnSaveList.Name = "btnSaveList"
        Me.btnSaveList.Size = New System.Drawing.Size(75, 30)
        Me.btnSaveList.TabIndex = 7
        Me.btnSaveList.Text = "ذخیره"
        Me.btnSaveList.UseVisualStyleBackColor = True
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDeleteAll.Location = New System.Drawing.Point(618, 0)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.Size = New System.Drawing.Size(75, 30)
        Me.btnDeleteAll.TabIndex = 6
        Me.btnDeleteAll.Text = "حذف همه"
        Me.btnDeleteAll.UseVisualStyleBackColor = True
        '
        'btnDeleteSelected
        '
        Me.btnDeleteSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDeleteSelected.Location = New System.Drawing.Point(693, 0)
        Me.btnDeleteSelected.Name = "btnDeleteSelected"
        Me.btnDeleteSelected.Size = New System.Drawing.Size(75, 30)
        Me.btnDeleteSelected.TabIndex = 5
        Me.btnDeleteSelected.Text = "حذف"
        Me.btnDeleteSelected.UseVisualStyleBackColor = True
        '
        'panelConvertDateTop
        '
        Me.panelConvertDateTop.Controls.Add(Me.txtDate)
        Me.panelConvertDateTop.Controls.Add(Me.cmbCalType)
        Me.panelConvertDateTop.Controls.Add(Me.btnCalculate)
        Me.panelConvertDateTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelConvertDateTop.Location = New System.Drawing.Point(3, 3)
        Me.panelConvertDateTop.Name = "panelConvertDateTop"
        Me.panelConvertDateTop.Size = New System.Drawing.Size(768, 30)
        Me.panelConvertDateTop.TabIndex = 11
        '
        'txtDate
        '
        Me.txtDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDate.Location = New System.Drawing.Point(0, 0)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDate.Size = New System.Drawing.Size(572, 23)
        Me.txtDate.TabIndex = 1
        '
        'cmbCalType
        '
        Me.cmbCalType.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbCalType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalType.FormattingEnabled = True
        Me.cmbCalType.Items.AddRange(New Object() {"خورشیدی", "میلادی", "قمری"})
        Me.cmbCalType.Location = New System.Drawing.Point(572, 0)
        Me.cmbCalType.Name = "cmbCalType"
        Me.cmbCalType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbCalType.Size = New System.Drawing.Size(121, 24)
        Me.cmbCalType.TabIndex = 2
        '
        'btnCalculate
        '
        Me.btnCalculate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCalculate.Location = New System.Drawing.Point(693, 0)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 30)
        Me.btnCalculate.TabIndex = 3
        Me.btnCalculate.Text = "تبدیل"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'TabPageLog
        '
        Me.TabPageLog.Controls.Add(Me.txtResult)
        Me.TabPageLog.Location = New System.Drawing.Point(4, 25)
        Me.TabPageLog.Name = "TabPageLog"
        Me.TabPageLog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLog.Size = New System.Drawing.Size(774, 530)
        Me.TabPageLog.TabIndex = 1
        Me.TabPageLog.Text = "گزارشهای تبدیل"
        Me.TabPageLog.ToolTipText = "گزارشهای تبدیل تاریخها"
        Me.TabPageLog.UseVisualStyleBackColor = True
        '
        'txtResult
        '
        Me.txtResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResult.Location = New System.Drawing.Point(3, 3)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult.Size = New System.Drawing.Size(768, 527)
        Me.txtResult.TabIndex = 9
        '
        'TabPageCalculation
        '
        Me.TabPageCalculation.Controls.Add(Me.GroupBox3)
        Me.TabPageCalculation.Controls.Add(Me.GroupBox2)
        Me.TabPageCalculation.Controls.Add(Me.GroupBox1)
        Me.TabPageCalculation.Location = New System.Drawing.Point(4, 25)
        Me.TabPageCalculation.Name = "TabPageCalculation"
        Me.TabPageCalculation.Padding = New System.Windows.Forms.Padding(5)
        Me.TabPageCalculation.Size = New System.Drawing.Size(774, 530)
        Me.TabPageCalculation.TabIndex = 4
        Me.TabPageCalculation.Text = "محاسبات زمانی"
        Me.TabPageCalculation.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSimpleConvertResult)
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(5, 345)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(764, 170)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "مبدل ساده تاریخ"
        '
        'lblSimpleConvertResult
        '
        Me.lblSimpleConvertResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSimpleConvertResult.Location = New System.Drawing.Point(3, 19)
        Me.lblSimpleConvertResult.Name = "lblSimpleConvertResult"
        Me.lblSimpleConvertResult.Size = New System.Drawing.Size(401, 148)
        Me.lblSimpleConvertResult.TabIndex = 10
        Me.lblSimpleConvertResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.masktxtSimpleConvertdate)
        Me.Panel3.Controls.Add(Me.cmbSimpleConvertFromCal)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.btnSimpleConvert)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(404, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(357, 148)
        Me.Panel3.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(308, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "تاریخ"
        '
        'masktxtSimpleConvertdate
        '
        Me.masktxtSimpleConvertdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.masktxtSimpleConvertdate.Location = New System.Drawing.Point(168, 3)
        Me.masktxtSimpleConvertdate.Mask = "0000/00/00"
        Me.masktxtSimpleConvertdate.Name = "masktxtSimpleConvertdate"
        Me.masktxtSimpleConvertdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.masktxtSimpleConvertdate.Size = New System.Drawing.Size(110, 23)
        Me.masktxtSimpleConvertdate.TabIndex = 14
        '
        'cmbSimpleConvertFromCal
        '
        Me.cmbSimpleConvertFromCal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSimpleConvertFromCal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSimpleConvertFromCal.FormattingEnabled = True
        Me.cmbSimpleConvertFromCal.Items.AddRange(New Object() {"تاریخ خورشیدی", "تاریخ میلادی", "تاریخ قمری"})
        Me.cmbSimpleConvertFromCal.Location = New System.Drawing.Point(168, 41)
        Me.cmbSimpleConvertFromCal.Name = "cmbSimpleConvertFromCal"
        Me.cmbSimpleConvertFromCal.Size = New System.Drawing.Size(110, 24)
        Me.cmbSimpleConvertFromCal.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(326, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "از"
        '
        'btnSimpleConvert
        '
        Me.btnSimpleConvert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSimpleConvert.Location = New System.Drawing.Point(15, 77)
        Me.btnSimpleConvert.Name = "btnSimpleConvert"
        Me.btnSimpleConvert.Size = New System.Drawing.Size(75, 30)
        Me.btnSimpleConvert.TabIndex = 16
        Me.btnSimpleConvert.Text = "محاسبه"
        Me.btnSimpleConvert.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblAddDateResult)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(5, 175)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(764, 170)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "افزودن یک مقدار به تاریخ"
        '
        'lblAddDateResult
        '
        Me.lblAddDateResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAddDateResult.Location = New System.Drawing.Point(3, 19)
        Me.lblAddDateResult.Name = "lblAddDateResult"
        Me.lblAddDateResult.Size = New System.Drawing.Size(401, 148)
        Me.lblAddDateResult.TabIndex = 10
        Me.lblAddDateResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmbDateAddCalType)
        Me.Panel4.Controls.Add(Me.masktxtAddDate)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.btnDateAddCal)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.cmbDateInterval)
        Me.Panel4.Controls.Add(Me.nudAddToDate)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(404, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(357, 148)
        Me.Panel4.TabIndex = 12
        '
        'cmbDateAddCalType
        '
        Me.cmbDateAddCalType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDateAddCalType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateAddCalType.FormattingEnabled = True
        Me.cmbDateAddCalType.Items.AddRange(New Object() {"تاریخ خورشیدی", "تاریخ میلادی", "تاریخ قمری"})
        Me.cmbDateAddCalType.Location = New System.Drawing.Point(210, 3)
        Me.cmbDateAddCalType.Name = "cmbDateAddCalType"
        Me.cmbDateAddCalType.Size = New System.Drawing.Size(129, 24)
        Me.cmbDateAddCalType.TabIndex = 9
        '
        'masktxtAddDate
        '
        Me.masktxtAddDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.masktxtAddDate.Location = New System.Drawing.Point(168, 46)
        Me.masktxtAddDate.Mask = "0000/00/00"
        Me.masktxtAddDate.Name = "masktxtAddDate"
        Me.masktxtAddDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.masktxtAddDate.Size = New System.Drawing.Size(110, 23)
        Me.masktxtAddDate.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(308, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "تاریخ"
        '
        'btnDateAddCal
        '
        Me.btnDateAddCal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDateAddCal.Location = New System.Drawing.Point(15, 77)
        Me.btnDateAddCal.Name = "btnDateAddCal"
        Me.btnDateAddCal.Size = New System.Drawing.Size(75, 30)
        Me.btnDateAddCal.TabIndex = 13
        Me.btnDateAddCal.Text = "محاسبه"
        Me.btnDateAddCal.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(304, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "بعلاوه"
        '
        'cmbDateInterval
        '
        Me.cmbDateInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDateInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateInterval.FormattingEnabled = True
        Me.cmbDateInterval.Items.AddRange(New Object() {"سال", "ماه", "روز"})
        Me.cmbDateInterval.Location = New System.Drawing.Point(128, 80)
        Me.cmbDateInterval.Name = "cmbDateInterval"
        Me.cmbDateInterval.Size = New System.Drawing.Size(75, 24)
        Me.cmbDateInterval.TabIndex = 12
        '
        'nudAddToDate
        '
        Me.nudAddToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAddToDate.Location = New System.Drawing.Point(217, 80)
        Me.nudAddToDate.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudAddToDate.Minimum = New Decimal(New Integer() {500, 0, 0, -2147483648})
        Me.nudAddToDate.Name = "nudAddToDate"
        Me.nudAddToDate.Size = New System.Drawing.Size(61, 23)
        Me.nudAddToDate.TabIndex = 11
        Me.nudAddToDate.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDateDiffResult)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(764, 170)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "فاصله زمانی بین دو تاریخ"
        '
        'lblDateDiffResult
        '
        Me.lblDateDiffResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDateDiffResult.Location = New System.Drawing.Point(3, 19)
        Me.lblDateDiffResult.Name = "lblDateDiffResult"
        Me.lblDateDiffResult.Size = New System.Drawing.Size(401, 148)
        Me.lblDateDiffResult.TabIndex = 5
        Me.lblDateDiffResult.Text = "فاصله زمانی:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "به دقیقه:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "به ساعت:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "به روز:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "به ماه:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "به سال:"
        Me.lblDateDiffResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.masktxtToTime)
        Me.Panel2.Controls.Add(Me.masktxtFromTime)
        Me.Panel2.Controls.Add(Me.btnDateDiffCal)
        Me.Panel2.Controls.Add(Me.cmbDateDiffCalType)
        Me.Panel2.Controls.Add(Me.masktxtFromDate)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.chkToDateNow)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.masktxtToDate)
        Me.Panel2.Controls.Add(Me.chkFromDateNow)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(404, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(357, 148)
        Me.Panel2.TabIndex = 6
        '
        'masktxtToTime
        '
        Me.masktxtToTime.Location = New System.Drawing.Point(225, 76)
        Me.masktxtToTime.Mask = "00:00"
        Me.masktxtToTime.Name = "masktxtToTime"
        Me.masktxtToTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.masktxtToTime.Size = New System.Drawing.Size(53, 23)
        Me.masktxtToTime.TabIndex = 7
        Me.masktxtToTime.ValidatingType = GetType(Date)
        '
        'masktxtFromTime
        '
        Me.masktxtFromTime.Location = New System.Drawing.Point(225, 42)
        Me.masktxtFromTime.Mask = "00:00"
        Me.masktxtFromTime.Name = "masktxtFromTime"
        Me.masktxtFromTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.masktxtFromTime.Size = New System.Drawing.Size(53, 23)
        Me.masktxtFromTime.TabIndex = 4
        Me.masktxtFromTime.ValidatingType = GetType(Date)
        '
        'btnDateDiffCal
        '
        Me.btnDateDiffCal.Location = New System.Drawing.Point(15, 106)
        Me.btnDateDiffCal.Name = "btnDateDiffCal"
        Me.btnDateDiffCal.Size = New System.Drawing.Size(75, 30)
        Me.btnDateDiffCal.TabIndex = 8
        Me.btnDateDiffCal.Text = "محاسبه"
        Me.btnDateDiffCal.UseVisualStyleBackColor = True
        '
        'cmbDateDiffCalType
        '
        Me.cmbDateDiffCalType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateDiffCalType.FormattingEnabled = True
        Me.cmbDateDiffCalType.Items.AddRange(New Object() {"تاریخ خورشیدی", "تاریخ میلادی", "تاریخ قمری"})
        Me.cmbDateDiffCalType.Location = New System.Drawing.Point(210, 3)
        Me.cmbDateDiffCalType.Name = "cmbDateDiffCalType"
        Me.cmbDateDiffCalType.Size = New System.Drawing.Size(129, 24)
        Me.cmbDateDiffCalType.TabIndex = 1
        '
        'masktxtFromDate
        '
        Me.masktxtFromDate.Location = New System.Drawing.Point(93, 42)
        Me.masktxtFromDate.Mask = "0000/00/00"
        Me.masktxtFromDate.Name = "masktxtFromDate"
        Me.masktxtFromDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.masktxtFromDate.Size = New System.Drawing.Size(110, 23)
        Me.masktxtFromDate.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(296, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "تا تاریخ"
        '
        'chkToDateNow
        '
        Me.chkToDateNow.AutoSize = True
        Me.chkToDateNow.Location = New System.Drawing.Point(28, 78)
        Me.chkToDateNow.Name = "chkToDateNow"
        Me.chkToDateNow.Size = New System.Drawing.Size(47, 20)
        Me.chkToDateNow.TabIndex = 5
        Me.chkToDateNow.Text = "الان"
        Me.chkToDateNow.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(296, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "از تاریخ"
        '
        'masktxtToDate
        '
        Me.masktxtToDate.Location = New System.Drawing.Point(93, 76)
        Me.masktxtToDate.Mask = "0000/00/00"
        Me.masktxtToDate.Name = "masktxtToDate"
        Me.masktxtToDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.masktxtToDate.Size = New System.Drawing.Size(110, 23)
        Me.masktxtToDate.TabIndex = 6
        '
        'chkFromDateNow
        '
        Me.chkFromDateNow.AutoSize = True
        Me.chkFromDateNow.Location = New System.Drawing.Point(28, 44)
        Me.chkFromDateNow.Name = "chkFromDateNow"
        Me.chkFromDateNow.Size = New System.Drawing.Size(47, 20)
        Me.chkFromDateNow.TabIndex = 2
        Me.chkFromDateNow.Text = "الان"
        Me.chkFromDateNow.UseVisualStyleBackColor = True
        '
        'TabPageHelp
        '
        Me.TabPageHelp.Controls.Add(Me.txtHelp)
        Me.TabPageHelp.Controls.Add(Me.panelAbout)
        Me.TabPageHelp.Location = New System.Drawing.Point(4, 25)
        Me.TabPageHelp.Name = "TabPageHelp"
        Me.TabPageHelp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHelp.Size = New System.Drawing.Size(774, 530)
        Me.TabPageHelp.TabIndex = 3
        Me.TabPageHelp.Text = "راهنما"
        Me.TabPageHelp.UseVisualStyleBackColor = True
        '
        'txtHelp
        '
        Me.txtHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelp.Location = New System.Drawing.Point(3, 3)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(768, 497)
        Me.txtHelp.TabIndex = 17
        '
        'panelAbout
        '
        Me.panelAbout.Controls.Add(Me.linkCylaNo)
        Me.panelAbout.Controls.Add(Me.Label1)
        Me.panelAbout.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelAbout.Location = New System.Drawing.Point(3, 500)
        Me.panelAbout.Name = "panelAbout"
        Me.panelAbout.Size = New System.Drawing.Size(768, 30)
        Me.panelAbout.TabIndex = 4
        '
        'linkCylaNo
        '
        Me.linkCylaNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.linkCylaNo.Location = New System.Drawing.Point(0, 0)
        Me.linkCylaNo.Name = "linkCylaNo"
        Me.linkCylaNo.Size = New System.Drawing.Size(127, 30)
        Me.linkCylaNo.TabIndex = 12
        Me.linkCylaNo.TabStop = True
        Me.linkCylaNo.Text = "maker.example"
        Me.linkCylaNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Location = New System.Drawing.Point(303, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(465, 30)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "مبدل تاریخ نگارش 1.1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 569)
        Me.Controls.Add(Me.TabControlPages)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Icon = My.Resources.Resources.icon
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMain"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مبدل تاریخ خورشیدی، قمری و میلادی 1.1 - شرکت نمونه"
        Me.TabControlPages.ResumeLayout(False)
        Me.TabPageConvertDate.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.panelConvertDateTop.ResumeLayout(False)
        Me.panelConvertDateTop.PerformLayout()
        Me.TabPageLog.ResumeLayout(False)
        Me.TabPageLog.PerformLayout()
        Me.TabPageCalculation.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nudAddToDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPageHelp.ResumeLayout(False)
        Me.TabPageHelp.PerformLayout()
        Me.panelAbout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlPages As System.Windows.Forms.TabControl
    Friend WithEvents TabPageConvertDate As System.Windows.Forms.TabPage
    Friend WithEvents TabPageLog As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteAll As System.Windows.Forms.Button
    Friend WithEvents livDates As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderWeekDay As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderDate1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderDate2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderDate3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents panelConvertDateTop As System.Windows.Forms.Panel
    Friend WithEvents cmbCalType As System.Windows.Forms.ComboBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPageHelp As System.Windows.Forms.TabPage
    Friend WithEvents btnSaveList As System.Windows.Forms.Button
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents panelAbout As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents linkCylaNo As System.Windows.Forms.LinkLabel
    Friend WithEvents btnDeleteSelected As System.Windows.Forms.Button
    Friend WithEvents TabPageCalculation As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbDateDiffCalType As System.Windows.Forms.ComboBox
    Friend WithEvents masktxtFromDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents masktxtToDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkToDateNow As System.Windows.Forms.CheckBox
    Friend WithEvents chkFromDateNow As System.Windows.Forms.CheckBox
    Friend WithEvents lblDateDiffResult As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnDateDiffCal As System.Windows.Forms.Button
    Friend WithEvents masktxtToTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents masktxtFromTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents masktxtAddDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents nudAddToDate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnDateAddCal As System.Windows.Forms.Button
    Friend WithEvents cmbDateInterval As System.Windows.Forms.ComboBox
    Friend WithEvents lblAddDateResult As System.Windows.Forms.Label
    Friend WithEvents cmbDateAddCalType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSimpleConvertFromCal As System.Windows.Forms.ComboBox
    Friend WithEvents lblSimpleConvertResult As System.Windows.Forms.Label
    Friend WithEvents btnSimpleConvert As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents masktxtSimpleConvertdate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel

End Class
