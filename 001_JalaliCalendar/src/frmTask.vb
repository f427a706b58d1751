''' <summary>
''' Manages a task list on a form: while the form is open, tasks live as rows in the livTask list
''' view. They are read from a pipe-delimited data file on load and written back to it when the form
''' closes. Each row is keyed by a string built from its repeat mode and timing, and that key also
''' names two side files holding the task's details and attachment lines; these files are written or
''' deleted as soon as a task is saved or deleted. NewTask fills the editor panel with blank values,
''' while LoadATask fills it from a list row and sets EditaTask and EditedTaskKey, so cmdSaveNewTask
''' knows whether to replace an existing row. The saving, loading, editing and persisting code all
''' rely on the same subitem positions 0 to 11, so any change to that layout must be made in every
''' one of them.
''' </summary>
Public Class frmTask
    ''' <summary>
    ''' Set whenever a task is added, edited or deleted; on closing it decides whether
    ''' frmMain.AfterCloseOptions is told about task changes.
    ''' </summary>
    Private ChangeTaskInfo As Boolean = False
    ''' <summary>
    ''' True while the editor holds an existing task loaded by LoadATask, so cmdSaveNewTask replaces
    ''' that row instead of only adding one; NewTask and a successful save reset it.
    ''' </summary>
    Private EditaTask As Boolean = False
    ''' <summary>
    ''' Key of the row being edited, empty otherwise; it is compared with the freshly built key to
    ''' detect that an edit changed the task's timing and therefore its key.
    ''' </summary>
    Private EditedTaskKey As String
    ''' <summary>
    ''' Header that currently carries the two-character sort direction prefix, or Nothing before the
    ''' first column click.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Rewrites the whole data file from the list view, one line per row: the key, then title,
    ''' category and priority joined with slashes as one field, then subitems 3 to 9 each after a
    ''' pipe. Subitems 10 and 11 are not written here because they live in the per-task side files.
    ''' Example: a row keyed K with title A, category B and priority P starts 'K|A/B/P|' and is
    ''' followed by seven more fields.
    ''' </summary>
    Private Sub SaveTaskList()
        Dim SaveTo As String = CStr(GetMeTaskDataFile())
        ' Truncating first means the appends in the loop leave exactly the current rows; an empty
        ' list leaves an empty file.
        My.Computer.FileSystem.WriteAllText(SaveTo, "", False)
        Dim tmpString As String, index As Integer
        For i = 0 To livTask.Items.Count - 1
            tmpString = CStr(livTask.Items.Item(i).Tag)
            ' This packing only splits back correctly if title and category contain no '/' or '|',
            ' which cmdSaveNewTask enforces.
            tmpString &= "|" & livTask.Items.Item(i).SubItems(0).Text & "/" & livTask.Items.Item(i).SubItems(1).Text & "/" & livTask.Items.Item(i).SubItems(2).Text
            For index = 3 To 9
                tmpString &= "|" & livTask.Items.Item(i).SubItems(index).Text
            Next
            tmpString &= vbNewLine
            My.Computer.FileSystem.WriteAllText(SaveTo, tmpString, True)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the list view from the data file, creating subitems in the same 0 to 11 order that
    ''' SaveTaskList and cmdSaveNewTask use, and reads details and attachments from the side files
    ''' named after each key.
    ''' </summary>
    Private Sub LoadTaskListToListView()
        Dim TaskDBFilename As String, TaskDetailsFilename As String
        TaskDBFilename = CStr(GetMeTaskDataFile())
        With livTask.Items
            .Clear()
        End With
        Using TaskParser As New FileIO.TextFieldParser(TaskDBFilename)
            With TaskParser
                .TextFieldType = FileIO.FieldType.Delimited
                .SetDelimiters("|")
                .HasFieldsEnclosedInQuotes = False
                While .EndOfData = False
                    'Process row
                    Try
                        'get each field
                        Dim CurrentRow As String() = .ReadFields()
                        ' A row whose key is already present is skipped, so the first of any
                        ' duplicate keys wins. Each kept row needs at least nine fields, because
                        ' fields 2 to 8 are copied below.
                        If livTask.Items.ContainsKey(CurrentRow(0)) = False Then
                            ' Field 1 packs title, category and priority. When fewer parts are
                            ' present, the category falls back to empty and the priority to the
                            ' first accepted value; for example, 'Meet' alone gives that title
                            ' with both defaults.
                            Dim StartEndDatesplited() As String = Strings.Split(CurrentRow(1), "/")
                            Dim sDate As String = "-"
                            Dim tCategory As String = "" 'task category
                            Dim pPeriority As String = "بالا" 'task Periority 
                            If StartEndDatesplited.GetLength(0) = 1 Then
                                sDate = StartEndDatesplited(0)
                            ElseIf StartEndDatesplited.GetLength(0) = 2 Then
                                sDate = StartEndDatesplited(0)
                                tCategory = StartEndDatesplited(1)
                            ElseIf StartEndDatesplited.GetLength(0) = 3 Then
                                sDate = StartEndDatesplited(0)
                                tCategory = StartEndDatesplited(1)
                                pPeriority = StartEndDatesplited(2)
                            End If
                            ' Any priority outside the three accepted strings is replaced with the
                            ' default, so the image key used below is always one of those three.
                            If Not (pPeriority = "بالا" Or pPeriority = "پایین" Or pPeriority = "متوسط") Then
                                pPeriority = "بالا"
                            End If
                            ' The priority string is passed as the item's image key and is also
                            ' stored below as subitem 2.
                            livTask.Items.Add(CurrentRow(0), sDate, pPeriority)
                            livTask.Items.Item(CurrentRow(0)).SubItems.Add(tCategory)
                            livTask.Items.Item(CurrentRow(0)).SubItems.Add(pPeriority)
                            livTask.Items.Item(CurrentRow(0)).Tag = CurrentRow(0)
                            If cmbTaskCategory.Items.Contains(tCategory) = False Then cmbTaskCategory.Items.Add(tCategory)
                            Dim tmpIndex As Integer
                            ' Fields 2 to 8 become subitems 3 to 9: start date, end date, repeat
                            ' mode text, time, alarm text, weekday, and day or month/day.
                            For tmpIndex = 2 To 8
                                livTask.Items.Item(CurrentRow(0)).SubItems.Add(CurrentRow(tmpIndex))
                            Next
                            ' A missing details file gives a single space, matching what
                            ' cmdSaveNewTask shows for empty details; subitem 10 must exist
                            ' because LoadATask reads it.
                            TaskDetailsFilename = GetMeTaskFolder() & CurrentRow(0) & ".jcl"
                            If My.Computer.FileSystem.FileExists(TaskDetailsFilename) Then
                                livTask.Items.Item(CurrentRow(0)).SubItems.Add(My.Computer.FileSystem.ReadAllText(TaskDetailsFilename))
                            Else
                                livTask.Items.Item(CurrentRow(0)).SubItems.Add(" ")
                            End If
                            ' Attachment text becomes subitem 11; when the file is missing, an
                            ' empty string still creates that subitem for LoadATask to read.
                            TaskDetailsFilename = GetMeTaskFolder() & CurrentRow(0) & "-attachment.jcl"
                            If My.Computer.FileSystem.FileExists(TaskDetailsFilename) Then
                                livTask.Items.Item(CurrentRow(0)).SubItems.Add(My.Computer.FileSystem.ReadAllText(TaskDetailsFilename))
                            Else
                                livTask.Items.Item(CurrentRow(0)).SubItems.Add("")
                            End If
                        End If
                    Catch ex As FileIO.MalformedLineException
                        'catch errors
                    End Try
                End While
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Prepares the editor for a new task, setting both dates to the Hejri conversion of theDate
    ''' and the repeat time to the current clock time.
    ''' </summary>
    Public Sub NewTask(ByVal theDate As Date)
        With ShamsiDate.To_Hejri(theDate)
            nudStartYear.Value = CDec(.Year_)
            nudStartMonth.Value = CDec(.Month_)
            nudStartDay.Value = CDec(.Day_)
            nudEndYear.Value = CDec(.Year_)
            nudEndMonth.Value = CDec(.Month_)
            nudEndDay.Value = CDec(.Day_)

            nudRepeatMinute.Value = CDec(Date.Now.Minute)
            nudRepeatHour.Value = CDec(Date.Now.Hour)

            ' The weekday value is used directly as an index, while day and month are 1-based, so
            ' day 15 selects day index 14.
            cmbRepeatWeekday.SelectedIndex = CInt(.Weekday_)
            cmbRepeatDay.SelectedIndex = .Day_ - 1
            cmbRepeatMonth.SelectedIndex = .Month_ - 1
        End With

        txtTaskDetails.Text = ""
        txtTaskTitle.Text = ""
        ' Selecting repeat mode 0 raises cmbRepeatMode_SelectedIndexChanged when the index
        ' actually changes, which disables the end-date and repeat controls.
        cmbRepeatMode.SelectedIndex = 0
        cmbTaskPeriority.SelectedIndex = 0
        cmbTaskCategory.Text = ""
        lstTaskAtachment.Items.Clear()
        ' Clearing the edit state makes the next save add a new row rather than replace one.
        EditaTask = False
        EditedTaskKey = ""
    End Sub

    ''' <summary>
    ''' Copies a row's subitems into the editor and switches to the editor panel; a key not in the
    ''' list is ignored. Dates are read as 'yyyy/MM/dd' and the time as 'HH:mm', the same formats
    ''' cmdSaveNewTask writes.
    ''' </summary>
    Public Sub LoadATask(ByVal strKey As String)
        If livTask.Items.ContainsKey(strKey) = False Then
            Exit Sub
        End If
        txtTaskTitle.Text = livTask.Items(strKey).SubItems.Item(0).Text
        cmbTaskCategory.SelectedItem = livTask.Items(strKey).SubItems.Item(1).Text
        cmbTaskPeriority.SelectedItem = livTask.Items(strKey).SubItems.Item(2).Text
        txtTaskDetails.Text = livTask.Items(strKey).SubItems.Item(10).Text
        'process atachmannt
        Dim items() As String = Strings.Split(livTask.Items(strKey).SubItems.Item(11).Text, vbNewLine)
        Dim s As String
        lstTaskAtachment.Items.Clear()
        For Each s In items
            If Trim(s) <> "" Then
                lstTaskAtachment.Items.Add(s)
            End If
        Next
        Dim temp() As String = Strings.Split(livTask.Items(strKey).SubItems.Item(3).Text, "/")

        nudStartYear.Value = CInt(temp(0))
        nudStartMonth.Value = CInt(temp(1))
        nudStartDay.Value = CInt(temp(2))
        temp = Strings.Split(livTask.Items(strKey).SubItems.Item(6).Text, ":")


        nudRepeatHour.Value = CInt(temp(0))
        nudRepeatMinute.Value = CInt(temp(1))
        ' Setting the text selects the matching mode and can raise
        ' cmbRepeatMode_SelectedIndexChanged, which resets enabled states and unchecks
        ' repeat-forever. The steps below run afterwards and set the final states.
        cmbRepeatMode.Text = livTask.Items(strKey).SubItems.Item(5).Text
        If livTask.Items(strKey).SubItems.Item(7).Text = "فعال" Then
            chkEnableAlarm.Checked = True
        Else
            chkEnableAlarm.Checked = False
        End If

        ' All three repeat pickers start disabled at index 0, and only the one that matches the
        ' mode is re-enabled and set below.
        cmbRepeatWeekday.Enabled = False
        cmbRepeatWeekday.SelectedIndex = 0
        cmbRepeatMonth.Enabled = False
        cmbRepeatMonth.SelectedIndex = 0
        cmbRepeatDay.Enabled = False
        cmbRepeatDay.SelectedIndex = 0

        If cmbRepeatMode.SelectedIndex <> 0 Then
            ' An end date of '-' marks a repeat with no end. Checking repeat-forever then keeps
            ' the end fields disabled, and they are filled with the start date.
            If livTask.Items(strKey).SubItems.Item(4).Text = "-" Then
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
                temp = Strings.Split(livTask.Items(strKey).SubItems.Item(4).Text, "/")
                nudEndYear.Value = CInt(temp(0))
                nudEndMonth.Value = CInt(temp(1))
                nudEndDay.Value = CInt(temp(2))
            End If

            If cmbRepeatMode.SelectedIndex = 2 Then
                cmbRepeatWeekday.Enabled = True
                cmbRepeatWeekday.Text = livTask.Items(strKey).SubItems.Item(8).Text
            ElseIf cmbRepeatMode.SelectedIndex = 3 Then
                cmbRepeatDay.Enabled = True
                ' Monthly rows hold the day text, so '15' selects day index 14.
                cmbRepeatDay.SelectedIndex = CInt(livTask.Items(strKey).SubItems.Item(9).Text) - 1
            ElseIf cmbRepeatMode.SelectedIndex = 4 Then
                ' Yearly rows hold 'month/day', so '3/15' selects month index 2 and day index 14.
                temp = Strings.Split(livTask.Items(strKey).SubItems.Item(9).Text, "/")
                cmbRepeatDay.Enabled = True
                cmbRepeatDay.SelectedIndex = CInt(temp(1)) - 1
                cmbRepeatMonth.Enabled = True
                cmbRepeatMonth.SelectedIndex = CInt(temp(0)) - 1
            End If
        End If
        ' Remembering the key lets cmdSaveNewTask remove the old row even when the edit changes
        ' the key.
        EditaTask = True
        EditedTaskKey = CStr(livTask.Items(strKey).Tag)
        grpTaskList.Visible = False
        grpNewTask.Visible = True
    End Sub
    ''' <summary>
    ''' Removes every selected row together with its details and attachment side files. The data
    ''' file itself is only rewritten when the form closes, through SaveTaskList.
    ''' </summary>
    Private Sub DeleteTask()
        If livTask.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim DTFolder As String
        Dim tmp As String
        For Each thisSelectedItem As ListViewItem In livTask.SelectedItems
            tmp = CStr(thisSelectedItem.Tag)
            thisSelectedItem.Remove()
            DTFolder = GetMeTaskFolder() & tmp & ".jcl"
            If My.Computer.FileSystem.FileExists(DTFolder) Then
                My.Computer.FileSystem.DeleteFile(DTFolder)
            End If
            DTFolder = GetMeTaskFolder() & tmp & "-attachment.jcl"
            If My.Computer.FileSystem.FileExists(DTFolder) Then
                My.Computer.FileSystem.DeleteFile(DTFolder)
            End If
        Next
        ' Marks the list as changed so that closing reports it to the main form.
        ChangeTaskInfo = True
    End Sub
    ''' <summary>
    ''' Repeat-forever and an explicit end date exclude each other, so the end fields are enabled
    ''' only while it is unchecked.
    ''' </summary>
    Private Sub chkRepeatForEver_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRepeatForEver.CheckedChanged
        nudEndDay.Enabled = Not chkRepeatForEver.Checked
        nudEndMonth.Enabled = Not chkRepeatForEver.Checked
        nudEndYear.Enabled = Not chkRepeatForEver.Checked
    End Sub
    ''' <summary>
    ''' Enables only the controls each repeat mode uses: 0 once, 1 daily, 2 weekly with a weekday, 3
    ''' monthly with a day, 4 yearly with month and day. Switching to any repeating mode unchecks
    ''' repeat-forever first, so the end date starts out enabled.
    ''' </summary>
    Private Sub cmbRepeatMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRepeatMode.SelectedIndexChanged
        Select Case cmbRepeatMode.SelectedIndex
            Case 0 'once
                nudEndDay.Enabled = False
                nudEndMonth.Enabled = False
                nudEndYear.Enabled = False
                ' Once mode disables repeat-forever but leaves its checked state unchanged.
                chkRepeatForEver.Enabled = False
                cmbRepeatWeekday.Enabled = False
                cmbRepeatDay.Enabled = False
                cmbRepeatMonth.Enabled = False
            Case 1 'daily
                chkRepeatForEver.Checked = False
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Enabled = True
                cmbRepeatWeekday.Enabled = False
                cmbRepeatDay.Enabled = False
                cmbRepeatMonth.Enabled = False
            Case 2 'weekly
                chkRepeatForEver.Checked = False
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Enabled = True
                cmbRepeatWeekday.Enabled = True
                cmbRepeatDay.Enabled = False
                cmbRepeatMonth.Enabled = False
            Case 3 'monthly
                chkRepeatForEver.Checked = False
                nudEndDay.Enabled = True
                nudEndMonth.Enabled = True
                nudEndYear.Enabled = True
                chkRepeatForEver.Enabled = True
                cmbRepeatWeekday.Enabled = False
                cmbRepeatDay.Enabled = True
                cmbRepeatMonth.Enabled = False
            Case 4 'Yearly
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
    ''' Persists the list before anything is disposed, since SaveTaskList reads the list view; the
    ''' main form is notified only when ChangeTaskInfo was set.
    ''' </summary>
    Private Sub frmTask_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        SaveTaskList()
        If ChangeTaskInfo Then frmMain.AfterCloseOptions("Task")

        Dim c As Control
        Dim c1 As Control
        ' Disposes child controls two levels deep, then the form itself.
        For Each c In Me.Controls
            For Each c1 In c.Controls
                c1.Dispose()
            Next
            c.Dispose()
        Next
        Me.Dispose(True)
        System.GC.Collect()
        Me.Dispose(True)
    End Sub
    ''' <summary>
    ''' Fills the list view from the data file each time the form loads.
    ''' </summary>
    Private Sub frmTask_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTaskListToListView()
    End Sub

    ''' <summary>
    ''' Validates the editor, builds the task key, replaces or adds the list row, and writes the
    ''' details and attachment side files under that key. The date check runs only while the end
    ''' year is enabled; for example, a start of 1402/05/10 with an end of 1402/05/09 is rejected
    ''' because year and month match and the end day is smaller.
    ''' </summary>
    Private Sub cmdSaveNewTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveNewTask.Click
        'check times
        If nudEndYear.Enabled = True Then
            'compare start and end time
            If nudEndYear.Value < nudStartYear.Value Then
                MsgBox("تاریخ پایان کوچکتر از تاریخ شروع است.", vbMsgBoxRight Or vbMsgBoxRtlReading)
                Exit Sub
            ElseIf nudEndYear.Value = nudStartYear.Value Then
                If nudEndMonth.Value < nudStartMonth.Value Then
                    MsgBox("تاریخ پایان کوچکتر از تاریخ شروع است.", vbMsgBoxRight Or vbMsgBoxRtlReading)
                    Exit Sub
                ElseIf nudEndMonth.Value = nudStartMonth.Value Then
                    If nudEndDay.Value < nudStartDay.Value Then
                        MsgBox("تاریخ پایان کوچکتر از تاریخ شروع است.", vbMsgBoxRight Or vbMsgBoxRtlReading)
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Title and category may not contain '/' or '|' because SaveTaskList uses those characters
        ' to separate fields.
        If txtTaskTitle.Text.Length = 0 Then
            MsgBox("لطفا عنوان وظیفه را وارد کنید.", vbMsgBoxRight Or vbMsgBoxRtlReading)
        ElseIf InStr(txtTaskTitle.Text, "|") > 0 Or InStr(txtTaskTitle.Text, "/") > 0 Then
            MsgBox("شما مجاز به استفاده از کاراکترهای / و | در عنوان وظیفه نیستید.", vbMsgBoxRight Or vbMsgBoxRtlReading)
        ElseIf InStr(cmbTaskCategory.Text, "|") > 0 Or InStr(cmbTaskCategory.Text, "/") > 0 Then
            MsgBox("شما مجاز به استفاده از کاراکترهای / و | در دسته وظیفه نیستید.", vbMsgBoxRight Or vbMsgBoxRtlReading)
        Else
            'make the key
            Dim key As String, tmpString As String
            ' The key encodes mode, start date, time, the end-or-forever marker and the repeat
            ' selector index, so two tasks with the same timing collide even if their titles
            ' differ. Example: weekly from 1402/05/10 at 08:30 until 1402/12/29 on weekday index 3
            ' gives '2-14020510-0830-00-14021229-03'.
            key = cmbRepeatMode.SelectedIndex.ToString()
            key &= "-" & Strings.Format(nudStartYear.Value, "0000")
            key &= Strings.Format(nudStartMonth.Value, "00")
            key &= Strings.Format(nudStartDay.Value, "00")
            key &= "-" & Strings.Format(nudRepeatHour.Value, "00") & Strings.Format(nudRepeatMinute.Value, "00")
            If cmbRepeatMode.SelectedIndex <> 0 Then
                If chkRepeatForEver.Checked = True Then
                    ' '-01' marks a repeat with no end date; '-00' is followed by the end date.
                    key &= "-01"
                Else
                    key &= "-00" & "-" & Strings.Format(nudEndYear.Value, "0000")
                    key &= Strings.Format(nudEndMonth.Value, "00")
                    key &= Strings.Format(nudEndDay.Value, "00")
                End If
            End If

            Select Case cmbRepeatMode.SelectedIndex
                Case 2
                    key &= "-" & Strings.Format(cmbRepeatWeekday.SelectedIndex, "00")
                Case 3
                    key &= "-" & Strings.Format(cmbRepeatDay.SelectedIndex, "00")
                Case 4
                    key &= "-" & Strings.Format(cmbRepeatMonth.SelectedIndex, "00") & Strings.Format(cmbRepeatDay.SelectedIndex, "00")
            End Select
            ' A new task may not reuse an existing key.
            If EditaTask = False Then
                'new task
                If livTask.Items.ContainsKey(key) Then
                    MsgBox("وظیفه ای با این مشخصات زمانی وجود دارد.", vbMsgBoxRight Or vbMsgBoxRtlReading)
                    Exit Sub
                End If
            Else
                ' When an edit changes the key, the new key must be free. The old row and its side
                ' files are then removed, and new files are written under the new key below.
                If Not (key = EditedTaskKey) Then
                    If livTask.Items.ContainsKey(key) Then
                        MsgBox("وظیفه ای با این مشخصات زمانی وجود دارد.", vbMsgBoxRight Or vbMsgBoxRtlReading)
                        Exit Sub
                    End If
                    livTask.Items.RemoveByKey(EditedTaskKey)
                    If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & EditedTaskKey & ".jcl") Then My.Computer.FileSystem.DeleteFile(GetMeTaskFolder() & EditedTaskKey & ".jcl")
                    If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & EditedTaskKey & "-attachment.jcl") Then My.Computer.FileSystem.DeleteFile(GetMeTaskFolder() & EditedTaskKey & "-attachment.jcl")
                End If
                ' With an unchanged key, the old row is still present; it is removed here so it
                ' can be re-added with the edited values.
                If livTask.Items.ContainsKey(EditedTaskKey) Then livTask.Items.RemoveByKey(EditedTaskKey)

            End If

            'save to listview
            tmpString = txtTaskTitle.Text
            ' Subitems must be added in order 1 to 11 to match the indices that LoadATask and
            ' SaveTaskList read. The priority text also serves as the item's image key.
            livTask.Items.Add(key, tmpString, cmbTaskPeriority.Text)
            livTask.Items.Item(key).Tag = key

            tmpString = cmbTaskCategory.Text
            livTask.Items.Item(key).SubItems.Add(tmpString)
            ' The row joins the list view group whose key equals the category text.
            livTask.Items(key).Group = livTask.Groups.Item(tmpString)
            If cmbTaskCategory.Items.Contains(tmpString) = False Then
                cmbTaskCategory.Items.Add(tmpString)
            End If

            tmpString = cmbTaskPeriority.Text
            livTask.Items.Item(key).SubItems.Add(tmpString)

            tmpString = Strings.Format(nudStartYear.Value, "0000") & "/" & Strings.Format(nudStartMonth.Value, "00") & "/" & Strings.Format(nudStartDay.Value, "00")
            livTask.Items.Item(key).SubItems.Add(tmpString)

            ' The end date is '-' for a one-off task or a repeat without end, and LoadATask reads
            ' it back as repeat-forever.
            If cmbRepeatMode.SelectedIndex = 0 Then
                tmpString = "-"
            Else
                If chkRepeatForEver.Checked = True Then
                    tmpString = "-"
                Else
                    tmpString = Strings.Format(nudEndYear.Value, "0000") & "/" & Strings.Format(nudEndMonth.Value, "00") & "/" & Strings.Format(nudEndDay.Value, "00")
                End If
            End If

            livTask.Items.Item(key).SubItems.Add(tmpString)

            tmpString = cmbRepeatMode.Text
            livTask.Items.Item(key).SubItems.Add(tmpString)

            tmpString = Strings.Format(nudRepeatHour.Value, "00") & ":" & Strings.Format(nudRepeatMinute.Value, "00")
            livTask.Items.Item(key).SubItems.Add(tmpString)

            If chkEnableAlarm.Checked = True Then
                tmpString = "فعال"
            Else
                tmpString = "غیر فعال"
            End If

            livTask.Items.Item(key).SubItems.Add(tmpString)

            If cmbRepeatMode.SelectedIndex = 2 Then
                tmpString = cmbRepeatWeekday.Text
            Else
                tmpString = "-"
            End If

            livTask.Items.Item(key).SubItems.Add(tmpString)

            If cmbRepeatMode.SelectedIndex = 3 Then
                tmpString = cmbRepeatDay.Text
            ElseIf cmbRepeatMode.SelectedIndex = 4 Then
                tmpString = cmbRepeatMonth.Text & "/" & cmbRepeatDay.Text
            Else
                tmpString = "-"
            End If
            livTask.Items.Item(key).SubItems.Add(tmpString)

            tmpString = txtTaskDetails.Text
            ' Empty details show as a single space in the list, matching the load placeholder,
            ' while the side file below receives the actual text.
            If tmpString = "" Then tmpString = " "
            livTask.Items.Item(key).SubItems.Add(tmpString)

            Dim SaveTo As String
            SaveTo = GetMeTaskFolder() & key & ".jcl"
            My.Computer.FileSystem.WriteAllText(SaveTo, txtTaskDetails.Text, False)

            tmpString = ""
            ' Attachments are joined with CRLF and no trailing break; LoadATask splits them on the
            ' same separator.
            If lstTaskAtachment.Items.Count >= 1 Then
                tmpString &= lstTaskAtachment.Items.Item(0).ToString
                For i = 1 To lstTaskAtachment.Items.Count - 1
                    tmpString &= vbCrLf & lstTaskAtachment.Items.Item(i).ToString
                Next
            End If
            livTask.Items.Item(key).SubItems.Add(tmpString)

            SaveTo = GetMeTaskFolder() & key & "-attachment.jcl"
            My.Computer.FileSystem.WriteAllText(SaveTo, tmpString, False)


            ' Resetting the edit state and returning to the list completes the save; the data file
            ' itself is written when the form closes.
            EditaTask = False
            ChangeTaskInfo = True
            EditedTaskKey = ""
            grpNewTask.Visible = False
            grpTaskList.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Sorts by the clicked column and shows the direction with a two-character prefix, '&lt; ' for
    ''' ascending and '&gt; ' for descending. Example: the first click on a header sorts ascending;
    ''' a second click on it finds '&lt; ' and switches to descending; clicking another header
    ''' strips the old prefix and sorts the new one ascending.
    ''' </summary>
    Private Sub livTask_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livTask.ColumnClick
        ' ... Get header clicked.
        Dim NewColumn As ColumnHeader = livTask.Columns(e.Column)

        ' ... Determine sort order based on last column clicked.
        Dim sortingOrder As SortOrder
        If m_SortingColumn Is Nothing Then
            ' ... New column. Sort ascending.
            sortingOrder = SortOrder.Ascending
        Else
            ' ... See if this is the same column.
            If NewColumn.Equals(m_SortingColumn) Then
                ' ... Same column. Reverse the current sort direction.
                If m_SortingColumn.Text.StartsWith("< ") Then
                    sortingOrder = SortOrder.Descending
                Else
                    sortingOrder = SortOrder.Ascending
                End If
            Else
                ' ... New column. Sort ascending.
                sortingOrder = SortOrder.Ascending
            End If
            ' ... Remove arrow from previous column.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        ' ... Display new sort order on column.
        m_SortingColumn = NewColumn
        If sortingOrder = Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        End If

        ' ... Create a comparer.
        livTask.ListViewItemSorter = New ListViewComparer(e.Column, sortingOrder)
        ' ... Sort.
        livTask.Sort()
    End Sub

    ''' <summary>
    ''' Opens the first selected row in the editor, using its tag, which holds the row key.
    ''' </summary>
    Private Sub livTask_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livTask.MouseDoubleClick
        If livTask.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        LoadATask(CStr(livTask.SelectedItems(0).Tag))
    End Sub

    ''' <summary>
    ''' Resets the editor fields without changing which panel is visible.
    ''' </summary>
    Private Sub btnNewTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewTask.Click
        NewTask(Date.Today)
    End Sub

    ''' <summary>
    ''' Asks for confirmation before DeleteTask removes the selected rows and their files.
    ''' </summary>
    Private Sub btnDeleteTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteTask.Click
        If livTask.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim msg As MsgBoxResult
        msg = MsgBox("آیا مطمئن هستید؟", vbMsgBoxRight Or vbMsgBoxRtlReading Or vbYesNo, "حذف وظیفه")
        If msg = MsgBoxResult.Yes Then
            DeleteTask()
        End If
    End Sub

    ''' <summary>
    ''' Shows the editor panel and resets it for a task dated today.
    ''' </summary>
    Private Sub btnGotoNewTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGotoNewTask.Click
        grpTaskList.Visible = False
        grpNewTask.Visible = True
        NewTask(Date.Today)
    End Sub

    ''' <summary>
    ''' Same path as a double-click: the first selected row's key is passed to LoadATask.
    ''' </summary>
    Private Sub btnEditTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditTask.Click
        If livTask.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        LoadATask(CStr(livTask.SelectedItems(0).Tag))
    End Sub

    Private Sub btnShowAllTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowAllTask.Click
        grpNewTask.Visible = False
        grpTaskList.Visible = True
    End Sub

    ''' <summary>
    ''' The menu position is the sum of the form's position, the group's offset and the button's
    ''' offset within the group.
    ''' </summary>
    Private Sub btnAddAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAttachment.Click
        ContextMenuAttachment.Show(Me.Left + btnAddAttachment.Left + grpNewTask.Left, Me.Top + btnAddAttachment.Top + grpNewTask.Top)
    End Sub
    Private Sub btnDeleteAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAttachment.Click
        ' With nothing selected, SelectedIndex is negative and nothing is removed.
        If lstTaskAtachment.SelectedIndex < 0 Then Exit Sub
        lstTaskAtachment.Items.RemoveAt(lstTaskAtachment.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Attachment lines carry a prefix naming their kind: '&gt;fol: ' for folders here, '&gt;fil: '
    ''' for files and '&gt;url: ' for addresses.
    ''' </summary>
    Private Sub ContextMenuItemAddRunFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuItemAddRunFolder.Click
        Dim tmpString As String
        Dim fd As New FolderBrowserDialog
        fd.Description = "Select Folder"
        fd.ShowNewFolderButton = True
        If (fd.ShowDialog() = DialogResult.OK) Then
            tmpString = ">fol: " & fd.SelectedPath
            lstTaskAtachment.Items.Add(tmpString)
        End If
        fd.Dispose()
    End Sub
    Private Sub ContextMenuItemAddRunFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuItemAddRunFile.Click
        Dim tmpString As String
        Dim ofdg As New OpenFileDialog()
        ofdg.AddExtension = True
        ofdg.CheckFileExists = True
        ofdg.CheckPathExists = True
        ofdg.DefaultExt = "*.*"
        ofdg.DereferenceLinks = True
        ofdg.Filter = "All Files|*.*"

        ofdg.FilterIndex = 0
        ofdg.Multiselect = False
        ofdg.RestoreDirectory = True
        ofdg.SupportMultiDottedExtensions = True
        ofdg.Title = "Select File"
        If ofdg.ShowDialog = DialogResult.OK Then
            tmpString = ">fil: " & ofdg.FileName
            lstTaskAtachment.Items.Add(tmpString)
        End If
        ofdg.Dispose()
    End Sub
    Private Sub ContextMenuItemAddRunUrl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuItemAddRunUrl.Click
        Dim tmpstring As String
        ' InputBox returns an empty string when cancelled or left blank, and in that case nothing
        ' is added.
        tmpstring = InputBox("آدرس اینترنتی را وارد کنید", "Enter URL")
        If tmpstring <> "" Then
            tmpstring = ">url: " & tmpstring
            lstTaskAtachment.Items.Add(tmpstring)
        End If
    End Sub
End Class
