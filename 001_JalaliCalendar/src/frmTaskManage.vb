' Manages tasks through three panels: a task list, an editor for one task, and a category manager.
' On load, the shared taskData and taskCategoryData collections are copied into the list view and
' the category list. The editor is either reset by NewTask or filled from a stored record by
' LoadATask. cmdSaveNewTask_Click then validates the inputs, builds a key from the schedule,
' writes the details and attachments to .jcl files, and puts the record back into taskData and the
' list view. Renaming or deleting a category rewrites the matching records and the category
' column. EditaTask and EditedTaskKey carry the edit state from LoadATask to the save handler, and
' ChangeTaskInfo decides whether the main form is told after SaveTaskList runs on close.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Directory

Public Class frmTaskManage

    ''' <summary>
    ''' Set only after a task is saved or deleted; on closing it decides whether
    ''' frmMainForm.AfterCloseOptions("Task") is called.
    ''' </summary>
    Private ChangeTaskInfo As Boolean = False
    ''' <summary>
    ''' True from LoadATask until a successful save, so the save handler replaces the record under
    ''' EditedTaskKey instead of only adding one; NewTask and a save clear it.
    ''' </summary>
    Private EditaTask As Boolean = False
    ''' <summary>
    ''' Key of the record loaded into the editor; empty while a new task is being created.
    ''' </summary>
    Private EditedTaskKey As String
    ''' <summary>
    ''' True after a category in lstCatList is clicked, which makes btnCatAdd rename that category
    ''' instead of adding a new one.
    ''' </summary>
    Private EditingCategory As Boolean
    ''' <summary>
    ''' The column whose header text carries a two-character "&lt; " or "&gt; " prefix; the click
    ''' handler strips exactly two characters from it before marking the next column.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader

    ''' <summary>
    ''' Rebuilds the list view and category list from taskCategoryData and taskData, both walked
    ''' from index 1 to Count. Each task becomes one row keyed by its Key, with subitems in this
    ''' fixed order: category, priority, start date, end date, repeat mode, repeat time, alarm,
    ''' weekday, month day, details, attachments. The category rename and delete code reads
    ''' SubItems(1), and the save handler adds subitems in the same order.
    ''' </summary>
    Private Sub LoadTaskListToListView()
        Dim TaskKey, CatName As String
        Dim TaskDetails As TaskRecord
        TaskKey = GetMeTaskDataFile()
        livTask.Items.Clear()
        cmbTaskCategory.Items.Clear()
        lstCatList.Items.Clear()
        For a As Integer = 1 To taskCategoryData.Count
            CatName = taskCategoryData(a)
            ' Category names already in the list box are skipped, so duplicates in the store
            ' appear once.
            If Not lstCatList.Items.Contains(CatName) Then lstCatList.Items.Add(CatName)
        Next
        For a As Integer = 1 To taskData.Count
            TaskDetails = taskData(a)
            ' A record whose key is already a row is skipped, so only the first of any duplicate
            ' keys is shown.
            If Not livTask.Items.ContainsKey(TaskDetails.Key) Then
                ' The priority string is both the image key into the SmallImageList set at load
                ' and the text of the priority subitem.
                livTask.Items.Add(TaskDetails.Key, TaskDetails.Title, TaskDetails.Periority)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.Category)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.Periority)
                livTask.Items(TaskDetails.Key).Tag = TaskDetails.Key
                ' Categories named only by tasks are added to the list and to taskCategoryData
                ' here, so every non-blank task category appears in lstCatList; a blank category
                ' is neither listed nor stored.
                If TaskDetails.Category.Trim <> "" Then
                    If Not lstCatList.Items.Contains(TaskDetails.Category) Then lstCatList.Items.Add(TaskDetails.Category)
                    If Not taskCategoryData.Contains(TaskDetails.Category) Then taskCategoryData.Add(TaskDetails.Category, TaskDetails.Category)
                End If
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.StartDate)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.EndDate)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.RepeatMode)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.RepeatTime)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.EnableAlarm)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.RepeatWeekDay)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.RepeatMonthDay)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.Details)
                livTask.Items(TaskDetails.Key).SubItems.Add(TaskDetails.Attachments)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the editor for a new task on theDate. It converts the date to Jalali, puts it in both
    ''' the start and end spinners, takes the repeat time from the current clock, and clears the
    ''' edit state so that save adds a record instead of replacing one. It does not change panels;
    ''' btnGotoNewTask_Click does that before calling it.
    ''' </summary>
    Public Sub NewTask(ByVal theDate As Date)
        Dim CurrentDate As JalaliDate = To_Hejri(theDate)
        nudStartYear.Value = CurrentDate.Year_
        nudStartMonth.Value = CurrentDate.Month_
        nudStartDay.Value = CurrentDate.Day_
        nudEndYear.Value = CurrentDate.Year_
        nudEndMonth.Value = CurrentDate.Month_
        nudEndDay.Value = CurrentDate.Day_
        nudRepeatMinute.Value = Date.Now.Minute
        nudRepeatHour.Value = Date.Now.Hour
        ' Weekday_ is used as an index unchanged, while day and month are reduced by one because
        ' their combos start at 1; for example, day 7 selects index 6.
        cmbRepeatWeekday.SelectedIndex = CurrentDate.Weekday_
        cmbRepeatDay.SelectedIndex = CurrentDate.Day_ - 1
        cmbRepeatMonth.SelectedIndex = CurrentDate.Month_ - 1
        chkEnableAlarm.Checked = True
        txtTaskDetails.Text = ""
        txtTaskTitle.Text = ""
        ' Index 0 is the mode without an end date or repeat field. When the index changes,
        ' cmbRepeatMode_SelectedIndexChanged disables those controls.
        cmbRepeatMode.SelectedIndex = 0
        ' The default priority is the first image; the Tag keeps its key because save stores the
        ' Tag as the priority.
        lblTaskIcon.Image = frmMainForm.imglstTaskPeriority.Images(0)
        lblTaskIcon.Tag = frmMainForm.imglstTaskPeriority.Images.Keys(0)
        flowPanleTaskIcons.Visible = False
        ' The category combo is refilled from lstCatList each time, so categories added in the
        ' category manager show up here.
        cmbTaskCategory.Items.Clear()
        For a As Integer = 0 To lstCatList.Items.Count - 1
            cmbTaskCategory.Items.Add(lstCatList.Items(a))
        Next
        cmbTaskCategory.Text = ""

        lstTaskAtachment.Items.Clear()
        EditaTask = False
        EditedTaskKey = ""
    End Sub

    ''' <summary>
    ''' Fills the editor from taskData(strKey) and shows the editor panel; an unknown key changes
    ''' nothing. It parses the strings the save handler writes: StartDate and EndDate as
    ''' "yyyy/mm/dd", RepeatTime as "hh:mm", and RepeatMonthDay as a day number or "month/day".
    ''' </summary>
    Public Sub LoadATask(ByVal strKey As String)
        Dim TaskInfo As TaskRecord
        Dim DateData(), attachList() As String
        Dim temp As String

        If Not taskData.Contains(strKey) Then Exit Sub
        cmbTaskCategory.Items.Clear()
        For a As Integer = 0 To lstCatList.Items.Count - 1
            cmbTaskCategory.Items.Add(lstCatList.Items(a))
        Next
        TaskInfo = CType(taskData(strKey), TaskRecord)
        txtTaskTitle.Text = TaskInfo.Title
        cmbTaskCategory.Text = TaskInfo.Category
        lblTaskIcon.Image = frmMainForm.imglstTaskPeriority.Images(TaskInfo.Periority)
        lblTaskIcon.Tag = TaskInfo.Periority
        flowPanleTaskIcons.Visible = False

        txtTaskDetails.Text = TaskInfo.Details
        ' Attachments are stored one per CRLF-separated line; blank lines are dropped when the
        ' list box is refilled.
        attachList = Split(TaskInfo.Attachments, vbCrLf, , CompareMethod.Binary)
        lstTaskAtachment.Items.Clear()
        For Each temp In attachList
            If Trim(temp) = "" Then Continue For
            lstTaskAtachment.Items.Add(temp)
        Next
        ' For example, "1402/05/07" splits into 1402, 5 and 7; a value with fewer than two slashes
        ' raises an exception when DateData is indexed.
        DateData = Split(TaskInfo.StartDate, "/", , CompareMethod.Binary)
        nudStartYear.Value = CInt(DateData(0))
        nudStartMonth.Value = CInt(DateData(1))
        nudStartDay.Value = CInt(DateData(2))

        DateData = Split(TaskInfo.RepeatTime, ":", , CompareMethod.Binary)
        nudRepeatHour.Value = CInt(DateData(0))
        nudRepeatMinute.Value = CInt(DateData(1))
        ' Choosing the mode by its text selects the matching item and fires
        ' cmbRepeatMode_SelectedIndexChanged, which clears chkRepeatForEver and resets the enabled
        ' states. The lines below must run after this so the record's values win.
        cmbRepeatMode.Text = TaskInfo.RepeatMode

        ' The alarm state is stored as the label text the save handler writes, so this comparison
        ' must use exactly the same string.
        If TaskInfo.EnableAlarm = "فعال" Then
            chkEnableAlarm.Checked = True
        Else
            chkEnableAlarm.Checked = False
        End If

        ' All three repeat combos are reset to disabled at index 0 first; then only the ones the
        ' mode uses are enabled and set.
        cmbRepeatWeekday.Enabled = False
        cmbRepeatWeekday.SelectedIndex = 0
        cmbRepeatMonth.Enabled = False
        cmbRepeatMonth.SelectedIndex = 0
        cmbRepeatDay.Enabled = False
        cmbRepeatDay.SelectedIndex = 0
        If cmbRepeatMode.SelectedIndex <> 0 Then
            ' An EndDate of "-" marks a repeat with no end. The end spinners then mirror the start
            ' date and are locked, as chkRepeatForEver_CheckedChanged would leave them.
            If TaskInfo.EndDate = "-" Then
                nudEndDay.Value = nudStartDay.Value
                nudEndDay.Enabled = False
                nudEndMonth.Value = nudStartMonth.Value
                nudEndMonth.Enabled = False
                nudEndYear.Value = nudStartYear.Value
                nudEndYear.Enabled = False
                chkRepeatForEver.Checked = True
            Else
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Checked = False
                DateData = Split(TaskInfo.EndDate, "/", , CompareMethod.Binary)
                nudEndYear.Value = CInt(DateData(0))
                nudEndMonth.Value = CInt(DateData(1))
                nudEndDay.Value = CInt(DateData(2))
            End If

            ' Mode 2 stores the weekday as combo text and selects it by text; mode 3 stores the
            ' day number, so "15" selects index 14.
            If cmbRepeatMode.SelectedIndex = 2 Then
                cmbRepeatWeekday.Enabled = True
                cmbRepeatWeekday.Text = TaskInfo.RepeatWeekDay
            ElseIf cmbRepeatMode.SelectedIndex = 3 Then
                cmbRepeatDay.Enabled = True
                cmbRepeatDay.SelectedIndex = CInt(TaskInfo.RepeatMonthDay) - 1
            ElseIf cmbRepeatMode.SelectedIndex = 4 Then
                ' Mode 4 stores "month/day" built from the combo texts, so element 0 is the month
                ' and element 1 the day; "3/15" selects month index 2 and day index 14.
                DateData = Split(TaskInfo.RepeatMonthDay, "/", , CompareMethod.Binary)
                cmbRepeatDay.Enabled = True
                cmbRepeatDay.SelectedIndex = CInt(DateData(1)) - 1
                cmbRepeatMonth.Enabled = True
                cmbRepeatMonth.SelectedIndex = CInt(DateData(0)) - 1
            End If
        End If
        ' The key is kept so save can replace this record even if the schedule, and with it the
        ' key, is changed.
        EditaTask = True
        EditedTaskKey = TaskInfo.Key
        panelTaskList.Visible = False
        panelNewTask.Visible = True
    End Sub

    ''' <summary>
    ''' Deletes every selected row. DeleteTask receives the row's Tag, which holds the task key, and
    ''' the row is removed from the list view. The change flag makes the main form be told on close.
    ''' </summary>
    Private Sub DeleteATask()
        Dim TaskItem As ListViewItem
        If livTask.SelectedItems.Count = 0 Then Exit Sub
        For Each TaskItem In livTask.SelectedItems
            DeleteTask(TaskItem.Tag)
            TaskItem.Remove()
        Next
        ChangeTaskInfo = True
    End Sub

    ''' <summary>
    ''' Renames a category in lstCatList, taskCategoryData, every task record that uses it and the
    ''' category column of every row. btnCatAdd_Click has already removed the old name from
    ''' lstCatList, so only the new name is added here.
    ''' </summary>
    Private Sub EditATaskCategory(ByVal oldCatName As String, ByVal newCatName As String)
        Dim TaskInfo As TaskRecord
        lstCatList.Items.Add(newCatName)
        ' The new name goes into taskCategoryData only when the old name was there.
        If taskCategoryData.Contains(oldCatName) Then
            taskCategoryData.Remove(oldCatName)
            If Not taskCategoryData.Contains(newCatName) Then taskCategoryData.Add(newCatName, newCatName)
        End If
        For Each TaskInfo In taskData
            ' Each matching record is removed under its key, changed, and added back under the
            ' same key, so taskData ends up holding the renamed copy.
            If TaskInfo.Category = oldCatName Then
                taskData.Remove(TaskInfo.Key)
                TaskInfo.Category = newCatName
                taskData.Add(TaskInfo, TaskInfo.Key)
            End If
        Next
        ' SubItems(1) is the category column in the order built by the load and save code.
        For a As Integer = 0 To livTask.Items.Count - 1
            If livTask.Items(a).SubItems(1).Text = oldCatName Then livTask.Items(a).SubItems(1).Text = newCatName
        Next
    End Sub

    ''' <summary>
    ''' Ignores blank names. A name already in taskCategoryData changes nothing, so saving a task
    ''' with an existing category adds no duplicate to either list.
    ''' </summary>
    Private Sub AddATaskCategory(ByVal catName As String)
        If catName.Trim = "" Then Exit Sub
        If Not taskCategoryData.Contains(catName) Then
            taskCategoryData.Add(catName, catName)
            If Not lstCatList.Items.Contains(catName) Then lstCatList.Items.Add(catName)
        End If
    End Sub

    ''' <summary>
    ''' Builds the priority picker: one clickable PictureBox per image in the shared priority image
    ''' list, except the image keyed "Category". Each box's Tag and tooltip hold the image key,
    ''' which selectTaskIcon_Click copies to lblTaskIcon.
    ''' </summary>
    Private Sub AddTaskPeriority()
        Dim TempPictureBox As PictureBox
        For a As Integer = 0 To frmMainForm.imglstTaskPeriority.Images.Count - 1
            If frmMainForm.imglstTaskPeriority.Images.Keys(a) = "Category" Then Continue For
            TempPictureBox = New PictureBox
            TempPictureBox.Width = frmMainForm.imglstTaskPeriority.ImageSize.Width
            TempPictureBox.Height = frmMainForm.imglstTaskPeriority.ImageSize.Height
            TempPictureBox.Cursor = Cursors.Hand
            TempPictureBox.Image = frmMainForm.imglstTaskPeriority.Images(a)
            TempPictureBox.Tag = frmMainForm.imglstTaskPeriority.Images.Keys(a)
            TempPictureBox.Visible = True
            ' The boxes are created at run time, so their click handler is attached here rather
            ' than with Handles.
            AddHandler TempPictureBox.Click, AddressOf selectTaskIcon_Click
            ToolTip1.SetToolTip(TempPictureBox, TempPictureBox.Tag)
            flowPanleTaskIcons.Controls.Add(TempPictureBox)
        Next
    End Sub

    ''' <summary>
    ''' Removes the category from lstCatList and taskCategoryData. Every task and row that used it
    ''' gets an empty category, using the same remove, change and re-add step as the rename.
    ''' </summary>
    Private Sub DeleteATaskCategory(ByVal catName As String)
        Dim TaskInfo As TaskRecord
        If lstCatList.Items.Contains(catName) Then lstCatList.Items.Remove(catName)
        If taskCategoryData.Contains(catName) Then taskCategoryData.Remove(catName)
        For Each TaskInfo In taskData
            If TaskInfo.Category = catName Then
                taskData.Remove(TaskInfo.Key)
                TaskInfo.Category = ""
                taskData.Add(TaskInfo, TaskInfo.Key)
            End If
        Next
        For a As Integer = 0 To livTask.Items.Count - 1
            If livTask.Items(a).SubItems(1).Text = catName Then livTask.Items(a).SubItems(1).Text = ""
        Next
    End Sub

    ''' <summary>
    ''' A repeat with no end has no end date, so the end spinners are enabled only while the box is
    ''' clear.
    ''' </summary>
    Private Sub chkRepeatForEver_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRepeatForEver.CheckedChanged
        nudEndDay.Enabled = Not chkRepeatForEver.Checked
        nudEndMonth.Enabled = Not chkRepeatForEver.Checked
        nudEndYear.Enabled = Not chkRepeatForEver.Checked
    End Sub

    ''' <summary>
    ''' Enables the fields each mode index uses, matching how save and load read them: 0 uses no end
    ''' date and no repeat field, 1 only the end date, 2 adds the weekday combo, 3 the day combo,
    ''' and 4 both the day and month combos. Every repeating mode clears chkRepeatForEver, so an end
    ''' date is expected until the user ticks it again.
    ''' </summary>
    Private Sub cmbRepeatMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRepeatMode.SelectedIndexChanged
        Select Case cmbRepeatMode.SelectedIndex
            Case 0
                nudEndDay.Enabled = False
                nudEndMonth.Enabled = False
                nudEndYear.Enabled = False
                chkRepeatForEver.Enabled = False
                cmbRepeatWeekday.Enabled = False
                cmbRepeatDay.Enabled = False
                cmbRepeatMonth.Enabled = False
            Case 1
                chkRepeatForEver.Checked = False
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Enabled = True
                cmbRepeatWeekday.Enabled = False
                cmbRepeatDay.Enabled = False
                cmbRepeatMonth.Enabled = False
            Case 2
                chkRepeatForEver.Checked = False
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Enabled = True
                cmbRepeatWeekday.Enabled = True
                cmbRepeatDay.Enabled = False
                cmbRepeatMonth.Enabled = False
            Case 3
                chkRepeatForEver.Checked = False
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Enabled = True
                cmbRepeatWeekday.Enabled = False
                cmbRepeatDay.Enabled = True
                cmbRepeatMonth.Enabled = False
            Case 4
                chkRepeatForEver.Checked = False
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Enabled = True
                cmbRepeatWeekday.Enabled = False
                cmbRepeatDay.Enabled = True
                cmbRepeatMonth.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Saves through SaveTaskList first, and tells the main form only if a task was saved or
    ''' deleted. It then disposes the child controls two levels deep and the form itself.
    ''' </summary>
    Private Sub frmTask_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim a As Control
        Dim b As Control
        SaveTaskList()

        If ChangeTaskInfo Then frmMainForm.AfterCloseOptions("Task")
        For Each a In Me.Controls
            For Each b In a.Controls
                b.Dispose()
            Next
            a.Dispose()
        Next
        Me.Dispose(True)
        GC.Collect()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' The list view must share the priority image list before rows are added, because each row
    ''' names its image by key. AddTaskPeriority builds the picker from the same list.
    ''' </summary>
    Private Sub frmTask_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.livTask.SmallImageList = frmMainForm.imglstTaskPeriority
        AddTaskPeriority()
        Call LoadTaskListToListView()
    End Sub

    ''' <summary>
    ''' Validates the editor, builds the task key from the schedule, and writes the record to the
    ''' list view, two .jcl files and taskData. The key is the schedule alone: mode index, start
    ''' yyyymmdd and time hhmm; then, for repeating modes, "-01" for no end or "-00-" plus the end
    ''' date; then the mode's combo index. For example, mode 2 starting 1402/05/07 at 08:30, with no
    ''' end and weekday index 3, gives "2-14020507-0830-01-03"; mode 0 on that date at 09:05 gives
    ''' "0-14020507-0905".
    ''' </summary>
    Private Sub cmdSaveNewTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveNewTask.Click
        Dim TaskRepeatTime, TaskKey, TaskPath, ColName, ColItem, TempText As String
        Dim TaskInfo As TaskRecord
        Dim DateData() As String
        ' The end date is checked only while its spinners are enabled. The comparison goes year,
        ' then month, then day, so an end of 1402/04/30 against a start of 1402/05/01 is refused
        ' at the month.
        If nudEndYear.Enabled Then
            If nudEndYear.Value < nudStartYear.Value Then
                MsgBox("تاریخ پایان کوچکتر از تاریخ شروع است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                Exit Sub
            ElseIf nudEndYear.Value = nudStartYear.Value Then
                If nudEndMonth.Value < nudStartMonth.Value Then
                    MsgBox("تاریخ پایان کوچکتر از تاریخ شروع است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                    Exit Sub
                ElseIf nudEndMonth.Value = nudStartMonth.Value Then
                    If nudEndDay.Value < nudStartDay.Value Then
                        MsgBox("تاریخ پایان کوچکتر از تاریخ شروع است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                        Exit Sub
                    End If
                End If
            End If
        End If
        If txtTaskTitle.Text.Length = 0 Then
            MsgBox("لطفا عنوان وظیفه را وارد کنید.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If
        ' A title or category containing "|" or "/" is refused.
        If InStr(txtTaskTitle.Text, "|") > 0 Or InStr(txtTaskTitle.Text, "/") > 0 Then
            MsgBox("شما مجاز به استفاده از کاراکترهای / و | در عنوان وظیفه نیستید.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If
        If InStr(cmbTaskCategory.Text, "|") > 0 Or InStr(cmbTaskCategory.Text, "/") > 0 Then
            MsgBox("شما مجاز به استفاده از کاراکترهای / و | در دسته وظیفه نیستید.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If
        TaskRepeatTime = cmbRepeatMode.SelectedIndex.ToString & "-" & Format(nudStartYear.Value, "0000") & Format(nudStartMonth.Value, "00") & Format(nudStartDay.Value, "00")
        TaskRepeatTime = TaskRepeatTime & "-" & Format(nudRepeatHour.Value, "00") & Format(nudRepeatMinute.Value, "00")

        If cmbRepeatMode.SelectedIndex <> 0 Then
            If chkRepeatForEver.Checked Then
                TaskRepeatTime = TaskRepeatTime & "-01"
            Else
                TaskRepeatTime = TaskRepeatTime & "-00-" & Format(nudEndYear.Value, "0000") & Format(nudEndMonth.Value, "00") & Format(nudEndDay.Value, "00")
            End If
        End If
        Select Case cmbRepeatMode.SelectedIndex
            Case 2
                TaskRepeatTime = TaskRepeatTime & "-" & Format(cmbRepeatWeekday.SelectedIndex, "00")
            Case 3
                TaskRepeatTime = TaskRepeatTime & "-" & Format(cmbRepeatDay.SelectedIndex, "00")
            Case 4
                TaskRepeatTime = TaskRepeatTime & "-" & Format(cmbRepeatMonth.SelectedIndex, "00") & Format(cmbRepeatDay.SelectedIndex, "00")
        End Select
        ' Because the key ignores title and details, two tasks with the same schedule collide, and
        ' a new task with a key already in taskData is refused.
        If Not EditaTask Then
            If taskData.Contains(TaskRepeatTime) Then
                MsgBox("وظیفه ای با این مشخصات زمانی وجود دارد.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                Exit Sub
            End If
        Else
            ' When editing changes the key, the new key must be free. The old row, the old record
            ' and both old .jcl files are then removed; errors while deleting the files are
            ' ignored.
            If TaskRepeatTime <> EditedTaskKey Then
                If taskData.Contains(TaskRepeatTime) Then
                    MsgBox("وظیفه ای با این مشخصات زمانی وجود دارد.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                    Exit Sub
                End If
                If livTask.Items.ContainsKey(EditedTaskKey) Then livTask.Items.RemoveByKey(EditedTaskKey)
                taskData.Remove(EditedTaskKey)
                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & EditedTaskKey & ".jcl") Then
                    Try
                        My.Computer.FileSystem.DeleteFile(GetMeTaskFolder() & EditedTaskKey & ".jcl")
                    Catch exceptionFile As Exception

                    End Try
                End If
                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & EditedTaskKey & "-attachment.jcl") Then
                    Try
                        My.Computer.FileSystem.DeleteFile(GetMeTaskFolder() & EditedTaskKey & "-attachment.jcl")
                    Catch exceptionFile As Exception

                    End Try
                End If
            End If

            ' This also runs when the key is unchanged, so the edited record replaces the old one
            ' instead of being added twice.
            If taskData.Contains(EditedTaskKey) Then taskData.Remove(EditedTaskKey)
            If livTask.Items.ContainsKey(EditedTaskKey) Then livTask.Items.RemoveByKey(EditedTaskKey)
        End If
        TempText = txtTaskTitle.Text
        TaskInfo.Title = TempText
        ' The icon Tag holds the priority image key; it names the row image and is stored as
        ' Periority.
        livTask.Items.Add(TaskRepeatTime, TempText, lblTaskIcon.Tag)
        TaskInfo.Key = TaskRepeatTime
        livTask.Items(TaskRepeatTime).Tag = TaskRepeatTime
        TempText = cmbTaskCategory.Text
        TaskInfo.Category = TempText
        AddATaskCategory(TempText)
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)
        ' Groups(TempText) returns Nothing when no group has this key, which leaves the row
        ' ungrouped.
        livTask.Items(TaskRepeatTime).Group = livTask.Groups(TempText)

        TempText = lblTaskIcon.Tag
        TaskInfo.Periority = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)

        DateData = New String() {Format(nudStartYear.Value, "0000"), "/", Format(nudStartMonth.Value, "00"), "/", Format(nudStartDay.Value, "00")}
        TempText = String.Concat(DateData)
        TaskInfo.StartDate = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)
        ' "-" means no end date, both for mode 0 and for a repeat with no end; LoadATask relies on
        ' this value.
        If cmbRepeatMode.SelectedIndex = 0 Then
            TempText = "-"
        Else
            If chkRepeatForEver.Checked Then
                TempText = "-"
            Else
                DateData = New String() {Format(nudEndYear.Value, "0000"), "/", Format(nudEndMonth.Value, "00"), "/", Format(nudEndDay.Value, "00")}
                TempText = String.Concat(DateData)
            End If
        End If
        TaskInfo.EndDate = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)

        TempText = cmbRepeatMode.Text
        TaskInfo.RepeatMode = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)
        TempText = Format(nudRepeatHour.Value, "00") & ":" & Format(nudRepeatMinute.Value, "00")
        TaskInfo.RepeatTime = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)
        If chkEnableAlarm.Checked Then
            TempText = "فعال"
        Else
            TempText = "غیر فعال"
        End If
        TaskInfo.EnableAlarm = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)
        Select Case cmbRepeatMode.SelectedIndex
            Case 2
                TempText = cmbRepeatWeekday.Text
            Case Else
                TempText = "-"
        End Select
        TaskInfo.RepeatWeekDay = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)
        ' Mode 4 joins the combo texts as "month/day", the form LoadATask splits on "/".
        Select Case cmbRepeatMode.SelectedIndex
            Case 3
                TempText = cmbRepeatDay.Text
            Case 4
                TempText = cmbRepeatMonth.Text & "/" & cmbRepeatDay.Text
            Case Else
                TempText = "-"
        End Select
        TaskInfo.RepeatMonthDay = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)
        TempText = txtTaskDetails.Text
        ' Guarantees that Details is an empty string, never Nothing.
        If TempText = vbNullString Then TempText = ""
        TaskInfo.Details = TempText
        livTask.Items(TaskRepeatTime).SubItems.Add(TempText)

        ' SAVE TASK DESCRIPTION.
        TaskPath = GetMeTaskFolder() & TaskRepeatTime & ".jcl"

        ' The path is plain concatenation, so GetMeTaskFolder must return a folder ending in a
        ' separator. The file is overwritten, not appended to.
        My.Computer.FileSystem.WriteAllText(TaskPath, txtTaskDetails.Text, False)
        'SAVE TASK ATTACHMENT
        ColName = String.Empty
        ' Attachments are joined with CRLF and no trailing separator; an empty list yields an
        ' empty string, which is still written to its file.
        If lstTaskAtachment.Items.Count >= 1 Then
            ColName = ColName & lstTaskAtachment.Items(0).ToString
            For a As Integer = 1 To lstTaskAtachment.Items.Count - 1
                ColName = ColName & vbCrLf & lstTaskAtachment.Items(a).ToString
            Next
        End If
        TaskInfo.Attachments = ColName
        livTask.Items(TaskRepeatTime).SubItems.Add(ColName)
        TaskPath = GetMeTaskFolder() & TaskRepeatTime & "-attachment.jcl"
        My.Computer.FileSystem.WriteAllText(TaskPath, ColName, False)
        ' The record enters taskData only after both files are written.
        If Not taskData.Contains(TaskInfo.Key) Then taskData.Add(TaskInfo, TaskInfo.Key)
        ' Leaves edit mode and returns to the list, so the next editor session must start from
        ' NewTask or LoadATask.
        EditaTask = False
        ChangeTaskInfo = True
        EditedTaskKey = ""
        panelNewTask.Visible = False
        panelTaskList.Visible = True
    End Sub

    ''' <summary>
    ''' The direction toggles only when the same column is clicked again. It is read back from the
    ''' "&lt; " prefix on the header text instead of being stored, so a second click on "&lt; Title"
    ''' sorts descending and relabels it "&gt; Title".
    ''' </summary>
    Private Sub livTask_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles livTask.ColumnClick
        ' Get the new sorting column.
        Dim new_sorting_column As ColumnHeader = livTask.Columns(e.Column)

        ' Figure out the new sorting order.
        Dim sort_order As System.Windows.Forms.SortOrder
        ' No column has been sorted yet, so there is no old prefix to strip.
        If m_SortingColumn Is Nothing Then
            ' New column. Sort ascending.
            sort_order = SortOrder.Ascending
        Else
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' Same column. Switch the sort order.
                If m_SortingColumn.Text.StartsWith("< ") Then
                    sort_order = System.Windows.Forms.SortOrder.Descending
                Else
                    sort_order = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                ' New column. Sort ascending.
                sort_order = System.Windows.Forms.SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            m_SortingColumn.Text = _
                m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        If sort_order = System.Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        End If

        ' Create a comparer.
        livTask.ListViewItemSorter = _
            New ListViewComparer(e.Column, sort_order)

        ' Sort.
        livTask.Sort()
    End Sub

    ''' <summary>
    ''' Opens the first selected row for editing; its Tag holds the task key.
    ''' </summary>
    Private Sub livTask_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles livTask.MouseDoubleClick
        If livTask.SelectedItems.Count = 0 Then Exit Sub
        LoadATask(livTask.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' Resets the editor without changing which panel is visible.
    ''' </summary>
    Private Sub btnNewTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewTask.Click
        NewTask(Date.Today)
    End Sub

    ''' <summary>
    ''' Asks for confirmation once, then deletes all selected rows together.
    ''' </summary>
    Private Sub btnDeleteTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteTask.Click
        Dim Resp As MsgBoxResult
        If livTask.SelectedItems.Count = 0 Then Exit Sub
        Resp = MsgBox("آیا مطمئن هستید؟", vbYesNo Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "حذف وظیفه")
        If Resp = vbYes Then DeleteATask()
    End Sub
    Private Sub btnGotoNewTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGotoNewTask.Click
        panelTaskList.Visible = False
        panelNewTask.Visible = True
        NewTask(Date.Today)
    End Sub

    Private Sub btnEditTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditTask.Click
        If livTask.SelectedItems.Count = 0 Then Exit Sub
        LoadATask(livTask.SelectedItems(0).Tag)
    End Sub

    Private Sub btnAddAttachment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddAttachment.Click
        ' The menu opens at the button's bottom-right corner; its items add type-prefixed entries
        ' to the attachment list.
        ContextMenuAttachment.Show(btnAddAttachment, btnAddAttachment.Width, btnAddAttachment.Height)
    End Sub

    Private Sub btnDeleteAttachment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteAttachment.Click
        ' SelectedIndex is -1 when nothing is selected.
        If lstTaskAtachment.SelectedIndex < 0 Then Exit Sub
        lstTaskAtachment.Items.RemoveAt(lstTaskAtachment.SelectedIndex)
    End Sub

    ''' <summary>
    ''' A chosen folder is stored as a "&gt;fol: " entry. Entries are saved one per line, so the
    ''' prefix is the only mark of each entry's type.
    ''' </summary>
    Private Sub ContextMenuItemAddRunFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemAddRunFolder.Click
        Dim folderdlg As New FolderBrowserDialog
        Dim temppath As String
        With folderdlg
            .Description = "Select Folder"
            .ShowNewFolderButton = True
            If .ShowDialog() = DialogResult.OK Then
                temppath = ">fol: " & .SelectedPath
                lstTaskAtachment.Items.Add(temppath)
            End If
        End With
        folderdlg.Dispose()
    End Sub

    ''' <summary>
    ''' Only one existing file can be chosen; it is stored as a "&gt;fil: " entry.
    ''' </summary>
    Private Sub ContextMenuItemAddRunFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemAddRunFile.Click
        Dim filedialog As New OpenFileDialog
        Dim temppath As String
        With filedialog
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "*.*"
            .DereferenceLinks = True
            .Filter = "All Files|*.*"
            .FilterIndex = 0
            .Multiselect = False
            .RestoreDirectory = True
            .SupportMultiDottedExtensions = True
            .Title = "Select File"
            If .ShowDialog = DialogResult.OK Then
                temppath = ">fil: " & .FileName
                lstTaskAtachment.Items.Add(temppath)
            End If
        End With
        filedialog.Dispose()
    End Sub

    ''' <summary>
    ''' InputBox returns an empty string on cancel, which equals vbNullString in a VB comparison, so
    ''' a cancel or empty input adds nothing; the text is otherwise stored unchecked as a "&gt;url:
    ''' " entry.
    ''' </summary>
    Private Sub ContextMenuItemAddRunUrl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemAddRunUrl.Click
        Dim URLAddress As String
        URLAddress = InputBox("آدرس اینترنتی را وارد کنید", "Enter URL")
        If URLAddress <> vbNullString Then
            URLAddress = ">url: " & URLAddress
            lstTaskAtachment.Items.Add(URLAddress)
        End If
    End Sub

    ''' <summary>
    ''' At most one "&gt;sys: " entry is allowed per task. Each of the five system handlers checks
    ''' all five values before adding its own.
    ''' </summary>
    Private Sub ContextMenuItemSystemShutDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemSystemShutDown.Click
        If lstTaskAtachment.Items.Contains(">sys: shutdown") Or lstTaskAtachment.Items.Contains(">sys: logoff") Or lstTaskAtachment.Items.Contains(">sys: standby") Or lstTaskAtachment.Items.Contains(">sys: hibernate") Or lstTaskAtachment.Items.Contains(">sys: restart") Then
            MsgBox("یک پیوست از نوع سیستمی در لیست موجود است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "پیوست")
            Exit Sub
        End If
        lstTaskAtachment.Items.Add(">sys: shutdown")
    End Sub
    Private Sub ContextMenuItemSystemRestart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemSystemRestart.Click
        If lstTaskAtachment.Items.Contains(">sys: shutdown") Or lstTaskAtachment.Items.Contains(">sys: logoff") Or lstTaskAtachment.Items.Contains(">sys: standby") Or lstTaskAtachment.Items.Contains(">sys: hibernate") Or lstTaskAtachment.Items.Contains(">sys: restart") Then
            MsgBox("یک پیوست از نوع سیستمی در لیست موجود است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "پیوست")
            Exit Sub
        End If
        lstTaskAtachment.Items.Add(">sys: restart")
    End Sub
    Private Sub ContextMenuItemSystemStandby_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemSystemStandby.Click
        If lstTaskAtachment.Items.Contains(">sys: shutdown") Or lstTaskAtachment.Items.Contains(">sys: logoff") Or lstTaskAtachment.Items.Contains(">sys: standby") Or lstTaskAtachment.Items.Contains(">sys: hibernate") Or lstTaskAtachment.Items.Contains(">sys: restart") Then
            MsgBox("یک پیوست از نوع سیستمی در لیست موجود است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "پیوست")
            Exit Sub
        End If
        lstTaskAtachment.Items.Add(">sys: standby")
    End Sub
    Private Sub ContextMenuItemSystemLogoff_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemSystemLogoff.Click
        If lstTaskAtachment.Items.Contains(">sys: shutdown") Or lstTaskAtachment.Items.Contains(">sys: logoff") Or lstTaskAtachment.Items.Contains(">sys: standby") Or lstTaskAtachment.Items.Contains(">sys: hibernate") Or lstTaskAtachment.Items.Contains(">sys: restart") Then
            MsgBox("یک پیوست از نوع سیستمی در لیست موجود است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "پیوست")
            Exit Sub
        End If
        lstTaskAtachment.Items.Add(">sys: logoff")
    End Sub
    Private Sub ContextMenuItemSystemHibernate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuItemSystemHibernate.Click
        If lstTaskAtachment.Items.Contains(">sys: shutdown") Or lstTaskAtachment.Items.Contains(">sys: logoff") Or lstTaskAtachment.Items.Contains(">sys: standby") Or lstTaskAtachment.Items.Contains(">sys: hibernate") Or lstTaskAtachment.Items.Contains(">sys: restart") Then
            MsgBox("یک پیوست از نوع سیستمی در لیست موجود است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "پیوست")
            Exit Sub
        End If
        lstTaskAtachment.Items.Add(">sys: hibernate")
    End Sub

    Private Sub btnGotoTaskList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGotoTaskList.Click
        panelNewTask.Visible = False
        panelTaskList.Visible = True
    End Sub

    ''' <summary>
    ''' With nothing selected, EditingCategory stays False, so btnCatAdd adds a category instead of
    ''' renaming one.
    ''' </summary>
    Private Sub lstCatList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lstCatList.Click
        If lstCatList.SelectedIndex < 0 Then
            EditingCategory = False
        Else
            EditingCategory = True
            txtCatName.Text = lstCatList.SelectedItem
        End If
    End Sub

    ''' <summary>
    ''' Switches the category manager to add mode with an empty name box.
    ''' </summary>
    Private Sub btnCatNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCatNew.Click
        EditingCategory = False
        txtCatName.Text = ""
        txtCatName.Focus()
    End Sub

    ''' <summary>
    ''' Adds or renames depending on EditingCategory. A name is refused when it is blank, contains
    ''' "|" or "/", or exactly matches an entry already in lstCatList.
    ''' </summary>
    Private Sub btnCatAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCatAdd.Click
        Dim oldCatName, newCatName As String
        If txtCatName.Text.Trim = "" Then
            Exit Sub
        End If
        If InStr(txtCatName.Text, "|") > 0 Or InStr(txtCatName.Text, "/") > 0 Then
            MsgBox("شما مجاز به استفاده از کاراکترهای / و | در دسته وظیفه نیستید.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If
        If lstCatList.Items.Contains(txtCatName.Text) Then
            MsgBox("دسته ای با این نام در لیست دسته ها موجود است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If
        If EditingCategory Then
            oldCatName = lstCatList.SelectedItem
            newCatName = txtCatName.Text
            ' The old name is removed here; EditATaskCategory adds the new one and updates the
            ' tasks.
            lstCatList.Items.Remove(lstCatList.SelectedItem)
            EditATaskCategory(oldCatName, newCatName)
            EditingCategory = False
        Else
            If Not taskCategoryData.Contains(txtCatName.Text) Then
                taskCategoryData.Add(txtCatName.Text, txtCatName.Text)
                If Not lstCatList.Items.Contains(txtCatName.Text) Then lstCatList.Items.Add(txtCatName.Text)
            End If
        End If
    End Sub

    Private Sub btnCatDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCatDelete.Click
        ' Does nothing unless a category is selected; tasks in that category are left with an
        ' empty category.
        If lstCatList.SelectedIndex < 0 Then Exit Sub
        DeleteATaskCategory(lstCatList.SelectedItem)
    End Sub

    Private Sub btnBackFromCategoryManager_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackFromCategoryManager.Click
        panelCategory.Visible = False
        panelTaskList.Visible = True
    End Sub

    ''' <summary>
    ''' Opening the manager always starts in add mode, so a stale selection cannot turn the next add
    ''' into a rename.
    ''' </summary>
    Private Sub btnGotoCategoryManager_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGotoCategoryManager.Click
        EditingCategory = False
        txtCatName.Text = ""
        txtCatName.Focus()
        panelTaskList.Visible = False
        panelCategory.Visible = True
    End Sub

    Private Sub lblTaskIcon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblTaskIcon.Click
        ' Toggles the priority picker and lines it up with the icon label.
        flowPanleTaskIcons.Visible = (Not flowPanleTaskIcons.Visible)
        flowPanleTaskIcons.Left = lblTaskIcon.Left
    End Sub

    Private Sub selectTaskIcon_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The picked box's Tag is the image key, which the save handler later stores as the task's
        ' priority.
        lblTaskIcon.Tag = (CType(sender, PictureBox)).Tag
        lblTaskIcon.Image = (CType(sender, PictureBox)).Image
        flowPanleTaskIcons.Visible = False
    End Sub
End Class
