Imports JalaliCalendar.ControlWindowsState

''' <summary>
''' Notice window that steps through nowAlarmList entries, plays their sound, starts attachments and
''' can count down to a system power action.
''' </summary>
Public Class frmAlarm

#Region "Local Variables and properties"

    '------------------------------------------------------------
    ' AlwaysOnTop icon be on or off
    '------------------------------------------------------------
    Private blnAlwaysOnTop As Boolean

    '------------------------------------------------------------
    ' Pointer to current Alarm index
    ' in nowAlarmList Arraylist
    '------------------------------------------------------------
    Private CurrentAlarm As Integer

    '------------------------------------------------------------
    ' Attachment task list
    '------------------------------------------------------------
    Public AttachmentList As String

    '------------------------------------------------------------
    ' Play Alarm Sound
    '------------------------------------------------------------
    Private playSound As MyPlayAudio

    '------------------------------------------------------------
    ' Protected local variables for timer SYS task alarm
    '------------------------------------------------------------
    Private intSysTimer As Integer = 30
    ''' <summary>
    ''' Suffix appended to the remaining seconds in lblTimerStatus.
    ''' </summary>
    Private strSysTimer As String
    ''' <summary>
    ''' The full "&gt;sys: ..." line from the attachment list, matched in lower case by ShowSysAlarm
    ''' and RunSysAlarm.
    ''' </summary>
    Private strSysMode As String

    '------------------------------------------------------------
    ' does MCI control used to play mysound files
    ' such mp3, wav or wma ?
    '------------------------------------------------------------
    Private mciPlaying As Boolean


#End Region


#Region "Private subroutines and functions"

    '------------------------------------------------------------
    ' Change Icon for AlwaysOnTop showing or hidding 
    '------------------------------------------------------------
    Private Sub ChangeAlwaysOntopIcon()
        If blnAlwaysOnTop = True Then
            Me.lblAlwaysOnTop.Image = My.Resources.AlarmAlwaysOnTop
            Me.ToolTip1.SetToolTip(Me.lblAlwaysOnTop, "پنجره هشدار همیشه در جلو - فعال")
        Else
            Me.lblAlwaysOnTop.Image = My.Resources.AlarmNoAlwaysOnTop
            Me.ToolTip1.SetToolTip(Me.lblAlwaysOnTop, "پنجره هشدار همیشه در جلو - غیر فعال")
        End If
    End Sub

    '------------------------------------------------------------
    ' Get Azan or Doa sound path of strType parameter 
    ' from .config settings file or folder
    '------------------------------------------------------------
    Private Function GetAzanORdoaPath(ByVal strType As String, _
                                      ByRef strMode As String) As String

        'Split Azan Strings
        Dim mAzan As String = My.MySettings.Default.OughatStrAzanSound
        Dim gAzan() As String = mAzan.Split(vbCrLf)

        'Split Doa Strings
        Dim mDoa As String = My.MySettings.Default.OughatStrDoaSound
        Dim gDoa() As String = mDoa.Split(vbCrLf)

        'Define Parameters
        Dim retValue As String = ""
        Dim SoundFolder As String = GetMeSoundFolder()

        'Return Path
        Select Case strType.ToLower
            Case "azansob"
                strMode = "azan"
                ' Setting lines are in the order sob, zohr, asr, maghrib, isha, at index 0 to 4.
                ' The setting must hold at least five lines or the index raises. Trim lets a line
                ' with leftover spaces or line-break characters still match "Default".
                If gAzan(0).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundAzan
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gAzan(0).Trim
                End If
                Return retValue

            Case "azanzohr"
                strMode = "azan"
                If gAzan(1).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundAzan
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gAzan(1).Trim
                End If
                Return retValue

            Case "azanasr"
                strMode = "azan"
                If gAzan(2).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundAzan
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gAzan(2).Trim
                End If
                Return retValue

            Case "azanmaghrib"
                strMode = "azan"
                If gAzan(3).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundAzan
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gAzan(3).Trim
                End If
                Return retValue

            Case "azanisha"
                strMode = "azan"
                If gAzan(4).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundAzan
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gAzan(4).Trim
                End If
                Return retValue

            Case "doasob"
                strMode = "doa"
                ' Same five-line order as the Azan setting, index 0 to 4, with the same five-line
                ' minimum.
                If gDoa(0).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundDoa
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gDoa(0).Trim
                End If
                Return retValue

            Case "doazohr"
                strMode = "doa"
                If gDoa(1).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundDoa
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gDoa(1).Trim
                End If
                Return retValue

            Case "doaasr"
                strMode = "doa"
                If gDoa(2).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundDoa
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gDoa(2).Trim
                End If
                Return retValue

            Case "doamaghrib"
                strMode = "doa"
                If gDoa(3).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundDoa
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gDoa(3).Trim
                End If
                Return retValue

            Case "doaisha"
                strMode = "doa"
                If gDoa(4).Trim = "Default" Then
                    'Get Default sound filename from config files
                    retValue = SoundFolder & My.MySettings.Default.SoundDoa
                Else
                    'Get choosed alarm sound filename from config files
                    retValue = SoundFolder & gDoa(4).Trim
                End If
                Return retValue

            ' Unknown types leave strMode unchanged and return "", so PlayAlarmSound plays nothing
            ' for them.
            Case Else
                Return ""
        End Select
    End Function

    '------------------------------------------------------------
    ' Play Alarm Sound during Next and Prev Button
    '------------------------------------------------------------
    Public Sub PlayAlarmSound()
        ' Nothing is played for an empty list.
        Dim len As Integer = nowAlarmList.Count
        If len <= 0 Then
            Exit Sub
        End If

        Dim FileName As String = ""
        ' This plays the sound of the last entry in nowAlarmList, at position Count, not the entry
        ' at CurrentAlarm. Positions in this list run from 1 to Count throughout the form.
        Dim Rec As AlarmRecord = CType(nowAlarmList(len), AlarmRecord)
        Dim strType As String = Rec.Type

        'Select current alarm type Alarm, Task, Azan, Doa, Timer
        If strType = "Alarm" Then

            'Check alarm sound has
            If My.MySettings.Default.SoundAlarmHas = False Then
                Exit Sub
            End If
            'get current alarm filepath
            Dim SoundFolder As String = GetMeSoundFolder()
            FileName = SoundFolder & My.MySettings.Default.SoundAlarm

        Else
            'if In This Routine 
            'Current Alarm is Azan or Doa
            Dim strMode As String = ""
            ' strMode comes back as "azan", "doa" or still empty. Each mode is played only if its
            ' Has setting is on.
            Dim strSound As String = GetAzanORdoaPath(strType, strMode)
            'if Mode=Azan then Return Azan FileName
            If strMode = "azan" Then
                'Check Azan sound has
                If My.MySettings.Default.SoundAzanHas = False Then
                    Exit Sub
                End If
                'get current alarm filepath
                FileName = strSound

            ElseIf strMode = "doa" Then
                'Check Doa sound has
                If My.MySettings.Default.SoundDoaHas = False Then
                    Exit Sub
                End If
                'get current alarm filepath
                FileName = strSound
            End If

        End If

        ' Types other than "Alarm", Azan or Doa leave FileName empty and play nothing.
        If FileName = "" Then
            Exit Sub
        End If

        'Playing audio file
        If My.Computer.FileSystem.FileExists(FileName) Then
            ' Any error while opening or playing is swallowed so a bad sound file never blocks the
            ' notice. A missing file is skipped by the FileExists check.
            Try
                playSound.FilePath = FileName
                playSound.OpenFile()
                mciPlaying = playSound.PlayFile
                ' The Audio fallback is used only when the MCI player reports failure and the name
                ' ends in "wav". Stop runs first so any earlier background sound ends before the
                ' new one starts.
                If mciPlaying = False Then
                    '------------------------------------------------------------
                    ' mciPlaying=False mean don't used + for wav files
                    '------------------------------------------------------------
                    If Microsoft.VisualBasic.Right(FileName, 3).ToLower = "wav" Then
                        My.Computer.Audio.Stop()
                        My.Computer.Audio.Play(FileName, AudioPlayMode.Background)
                    End If
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub

    '------------------------------------------------------------
    ' Pointer to Next Alarm in nowAlarmList Arraylist
    '------------------------------------------------------------
    Private Sub NextAlarm()
        ' Wraps from Count back to 1, since positions are 1-based.
        If CurrentAlarm < nowAlarmList.Count Then
            CurrentAlarm += 1
        Else
            CurrentAlarm = 1
        End If
        ' Then Show Current Alarm 
        ShowCurrentAlarm()
    End Sub

    '------------------------------------------------------------
    ' Pointer to Previous Alarm in nowAlarmList Arraylist
    '------------------------------------------------------------
    Private Sub PrevAlarm()
        ' Wraps from 1 back to Count.
        If CurrentAlarm > 1 Then
            CurrentAlarm -= 1
        Else
            CurrentAlarm = nowAlarmList.Count
        End If
        ' Then Show Current Alarm 
        ShowCurrentAlarm()
    End Sub

    '------------------------------------------------------------
    ' Delete Current Task Alarm 
    ' After delete jump to Next
    '------------------------------------------------------------
    Private Sub DeleteAlarm()
        If nowAlarmList.Count = 0 Then
            Exit Sub
        End If

        ' Or evaluates both sides, so every Type must be at least four characters long or
        ' Substring raises. Doa and Azan notices are never deleted here.
        If CType(nowAlarmList.Item(CurrentAlarm), AlarmRecord).Type.ToLower.Substring(0, 3) = "doa" _
            Or CType(nowAlarmList.Item(CurrentAlarm), AlarmRecord).Type.ToLower.Substring(0, 4) = "azan" Then
            Exit Sub
        End If

        'GET Key value of current task alarm for deleting from TaskList 
        Dim KEY As String = CType(nowAlarmList.Item(CurrentAlarm), AlarmRecord).Key
        ' Entries with a blank Key stay in the list, since DeleteTask needs the key.
        If KEY.Trim = "" Then
            Exit Sub
        End If

        'then delete current task from nowAlarmList 
        'for preventing multiple show in an alarm
        nowAlarmList.Remove(CurrentAlarm)

        'Delete Task from Task List 
        'and delete task notifier from alarm lists
        DeleteTask(KEY)

        'Save All Task List
        SaveTaskList()

        '
        ' Update Task list in TreeView and Listview Control
        '
        frmMainForm.AfterCloseOptions("Task")

        'if nowAlarmList.count=0 then 
        '1- close Alarm .SHOW
        'else
        '2- then Move to Next Task Alarm in NowAlarmList
        If nowAlarmList.Count = 0 Then
            ' With no entries left the form closes, since ShowCurrentAlarm cannot read an empty
            ' list.
            Me.Close()
        Else
            ' Stepping back one lets NextAlarm show the entry that moved into the deleted slot. It
            ' wraps to 1 when the last entry was deleted: deleting entry 3 of 3 leaves Count 2 and
            ' shows entry 1.
            CurrentAlarm -= 1
            NextAlarm()
        End If
    End Sub

    '------------------------------------------------------------
    ' Show Current Alarm 
    ' to suitable Controls in form
    '------------------------------------------------------------
    Private Sub ShowCurrentAlarm()
        'Hide Delete Task Button if current notice is Doa or Azan
        If CType(nowAlarmList.Item(CurrentAlarm), AlarmRecord).Type.ToLower.Substring(0, 3) = "doa" _
            Or CType(nowAlarmList.Item(CurrentAlarm), AlarmRecord).Type.ToLower.Substring(0, 4) = "azan" Then
            Me.lblDeleteTask.Visible = False
        Else
            Me.lblDeleteTask.Visible = True
        End If

        ShowOrHideNextAndPrevButton()
        Me.lblAlarmTitle.Text = nowAlarmList(CurrentAlarm).Title
        Me.Text = Me.lblAlarmTitle.Text
        Me.lblAlarmDetails.Text = nowAlarmList(CurrentAlarm).Details
        ' Hour and Minute are not padded, so 09:05 shows as "9:5".
        Me.lblAlarmTime.Text = CType(nowAlarmList(CurrentAlarm).Time, Date).Hour.ToString & ":" _
                               & CType(nowAlarmList(CurrentAlarm).Time, Date).Minute.ToString
        ' Shows position and total, for example "2/5".
        Me.lblCurrentAlarmNumber.Text = CurrentAlarm.ToString & "/" & nowAlarmList.Count.ToString
    End Sub

    '------------------------------------------------------------
    ' Check For Hide Next and Prev buttons
    ' if nowAlarmList.count>1 then show next and prev controls
    '------------------------------------------------------------
    Private Function ShowOrHideNextAndPrevButton() As Boolean
        ' Returns True only with two or more entries. ShowNewAlarm uses this to switch
        ' auto-advance on.
        If nowAlarmList.Count <= 1 Then
            lblNextAlarm.Visible = False
            lblPrevAlarm.Visible = False
            lblCurrentAlarmNumber.Visible = False
            ShowOrHideNextAndPrevButton = False
        Else
            lblNextAlarm.Visible = True
            lblPrevAlarm.Visible = True
            lblCurrentAlarmNumber.Visible = True
            ShowOrHideNextAndPrevButton = True
        End If
    End Function

#End Region


#Region "Public Subroutines and functions"

    '------------------------------------------------------------
    ' ShowNewAlarm
    ' Update form for show a new Alarm 
    '------------------------------------------------------------
    Public Sub ShowNewAlarm()
        ' Select Last Alarm to current pointer
        Me.CurrentAlarm = nowAlarmList.Count
        ' Check for Disable Timer control
        Me.Timer1.Enabled = ShowOrHideNextAndPrevButton()
        ' Show Last Alarm
        ShowCurrentAlarm()
        ' Call Play AlarmSound sub
        PlayAlarmSound()
        ' Run Attachment Task List
        RunAttachment()
    End Sub

    '------------------------------------------------------------
    ' ShowSysAlarm
    ' Display the System Alarm Options in Alarm Window
    '------------------------------------------------------------
    Private Sub ShowSysAlarm(ByVal sysMode As String)
        ' Each call restarts the countdown at 30. A mode that matches no case leaves the panel
        ' hidden and the timer off but still stores strSysMode.
        intSysTimer = 30
        strSysMode = sysMode
        Select Case sysMode.ToLower
            Case ">sys: standby"
                strSysTimer = " ثانیه تا عملیات Standby"
                Me.panelBottom.Visible = True
                Me.TimerSYS.Enabled = True

            Case ">sys: hibernate"
                strSysTimer = " ثانیه تا عملیات Hibernate"
                Me.panelBottom.Visible = True
                Me.TimerSYS.Enabled = True

            Case ">sys: logoff"
                strSysTimer = " ثانیه تا عملیات Logoff"
                Me.panelBottom.Visible = True
                Me.TimerSYS.Enabled = True

            Case ">sys: shutdown"
                strSysTimer = " ثانیه تا عملیات Shutdown"
                Me.panelBottom.Visible = True
                Me.TimerSYS.Enabled = True

            Case ">sys: restart"
                strSysTimer = " ثانیه تا عملیات Restart"
                Me.panelBottom.Visible = True
                Me.TimerSYS.Enabled = True

        End Select
    End Sub

    '------------------------------------------------------------
    ' RunSysAlarm
    '------------------------------------------------------------
    Private Sub RunSysAlarm(ByVal sysMode As String)
        ' Disable Timer
        Me.TimerSYS.Enabled = False
        ' Clear Attribute setting
        strSysMode = ""
        strSysTimer = ""
        intSysTimer = 30
        ' Hide panelBottom
        Me.panelBottom.Visible = False
        ' State is reset and the timer stopped before ExitWindows, so a pending tick or a second
        ' click finds strSysMode empty and does nothing more.
        Select Case sysMode.ToLower
            Case ">sys: standby"
                ' Standby and hibernate privilege failures are ignored silently. Logoff, shutdown
                ' and restart show a message. Only PrivilegeException is caught.
                Try
                    ' StandBy
                    ControlWindowsState.WindowsController.ExitWindows(RestartOptions.Suspend, False)
                Catch ex As ControlWindowsState.PrivilegeException
                End Try

            Case ">sys: hibernate"
                Try
                    'Hibernate
                    ControlWindowsState.WindowsController.ExitWindows(RestartOptions.Hibernate, False)
                Catch ex As ControlWindowsState.PrivilegeException
                End Try

            Case ">sys: logoff"
                Try
                    ControlWindowsState.WindowsController.ExitWindows(RestartOptions.LogOff, False)
                Catch ex As ControlWindowsState.PrivilegeException
                    MsgBox("logoff error")
                End Try

            Case ">sys: shutdown"
                Try
                    ControlWindowsState.WindowsController.ExitWindows(RestartOptions.ShutDown, False)
                Catch ex As ControlWindowsState.PrivilegeException
                    MsgBox("shutdown error")
                End Try

            Case ">sys: restart"
                Try
                    ControlWindowsState.WindowsController.ExitWindows(RestartOptions.Reboot, False)
                Catch ex As ControlWindowsState.PrivilegeException
                    MsgBox("restart error")
                End Try

        End Select
    End Sub

    '------------------------------------------------------------
    ' RunAttachment
    ' 1- Check for existance of File, Folder or Url 
    ' 2- If exist then run task
    '------------------------------------------------------------
    Private Sub RunAttachment()
        'check for empty attachtask 
        If Microsoft.VisualBasic.Trim(AttachmentList) = "" Then
            Exit Sub
        End If

        '------------------------------------------------------------
        ' Run Techniques:
        ' 1- System Alarm first Run
        ' 2- File, Folder or Webpage
        ' 
        '------------------------------------------------------------

        Dim resultSysAlarm As String = ""

        'Split attachment list with CrLf.
        Dim taskList() As String
        ' Lines are split on CR LF. Each must begin with a six-character prefix such as ">fil: ",
        ' compared in lower case. Lines shorter than six characters match no prefix and are
        ' skipped.
        taskList = Microsoft.VisualBasic.Split(AttachmentList, vbCrLf)
        For Each str As String In taskList
            If Microsoft.VisualBasic.Trim(str) = "" Then
                'do nothing
            Else
                Dim typ As String = ""
                'take type between two > characters
                typ = Microsoft.VisualBasic.Left(str, 6).ToLower

                ' Files and folders are started only if they exist. URLs are started without any
                ' check. Right with Len - 6 drops the prefix, so ">fil: abc.txt" gives "abc.txt".
                If typ = ">fil: " Then
                    'Take Path or File
                    Dim strValue As String = ""
                    'remove type information from string 
                    strValue = Microsoft.VisualBasic.Right(str, Microsoft.VisualBasic.Len(str) - 6)

                    'if path or file is exist then 
                    If My.Computer.FileSystem.FileExists(strValue) Then
                        Diagnostics.Process.Start(strValue)
                    End If

                ElseIf typ = ">fol: " Then
                    'Take Path or File
                    Dim strValue As String = ""
                    'remove type information from string 
                    strValue = Microsoft.VisualBasic.Right(str, Microsoft.VisualBasic.Len(str) - 6)

                    'if path or file is exist then 
                    If My.Computer.FileSystem.DirectoryExists(strValue) Then
                        Diagnostics.Process.Start(strValue)
                    End If

                ElseIf typ = ">url: " Then
                    'Take Path or File
                    Dim strValue As String = ""
                    'remove type information from string 
                    strValue = Microsoft.VisualBasic.Right(str, Microsoft.VisualBasic.Len(str) - 6)

                    'if path or file is exist then 
                    Diagnostics.Process.Start(strValue)

                ElseIf typ = ">sys: " Then
                    ' I think I can ignore all other SysAlarm 
                    ' then load last one
                    resultSysAlarm = str
                End If
            End If
        Next str

        ' Run SysAlarm 
        If resultSysAlarm <> "" Then
            ' Only the last ">sys: " line is kept, and its countdown starts after all files,
            ' folders and pages were started.
            ShowSysAlarm(resultSysAlarm)
        End If
    End Sub

#End Region


#Region "Form Controls Events"

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Form Events                 '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '------------------------------------------------------------
    ' Form Closing Event
    '------------------------------------------------------------
    Private Sub frmAlarm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'AlwaysOnTop Property Setting Save in My.Settings
        My.Settings.AlarmAlwaysOnTop = Me.blnAlwaysOnTop

        'Close and dispose Mci player and free resources
        If mciPlaying = True Then
            ' mciPlaying records which player last started, so only that one is stopped.
            playSound.CloseFile()
        Else
            My.Computer.Audio.Stop()
        End If

        'Clear Alarms List and Free resources 
        nowAlarmList.Clear()

        ' nowAlarmList is not declared in this form, so the Clear above empties it for the whole
        ' program. The loop disposes controls two levels deep before the form itself.
        For Each ctl As Control In Me.Controls
            For Each child As Control In ctl.Controls
                child.Dispose()
            Next child
            ctl.Dispose()
        Next ctl
        Me.Dispose(True)

        'It will need a GC.Collect to completely release all resources created by your window.
        'You will see the size increasing again and again regardless if you call GC.SuppressFinalize(Me) or whatever as long there's no GC.Collect.
        GC.Collect()
    End Sub

    '------------------------------------------------------------
    ' Form Load Event
    '------------------------------------------------------------
    Private Sub frmAlarm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The saved setting overrides the designer's TopMost = True.
        Me.TopMost = My.Settings.AlarmAlwaysOnTop
        'Set AlwaysOnTop Property
        blnAlwaysOnTop = My.Settings.AlarmAlwaysOnTop
        ChangeAlwaysOntopIcon()

        'Set form in right Down corner
        Dim area As New System.Drawing.Rectangle
        area = My.Computer.Screen.WorkingArea

        Dim NewLoc As System.Drawing.Point
        ' Places the form in the bottom-right of the primary screen's working area, which excludes
        ' the taskbar. StartPosition is Manual so this location is kept. With Right 1366 and a
        ' form Width of 306, X is 1060.
        NewLoc.X = area.Right - Me.Width
        NewLoc.Y = area.Bottom - Me.Height
        Me.Location = NewLoc
        ' playSound exists only after Load, so ShowNewAlarm and PlayAlarmSound must not run before
        ' the form has loaded.
        playSound = New MyPlayAudio
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ' lblAlwaysOnTop Events             '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '------------------------------------------------------------
    ' Change Form stayle for TopMost and Not a TopMost form
    '------------------------------------------------------------
    Private Sub lblAlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlwaysOnTop.Click
        blnAlwaysOnTop = Not blnAlwaysOnTop
        Me.TopMost = blnAlwaysOnTop
        ChangeAlwaysOntopIcon()
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ' lblNextAlarm Events       '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '------------------------------------------------------------
    ' Change Location for NextAlarm and preventing timer
    ' When user wants to check alarm Lists intentionally 
    '------------------------------------------------------------
    Private Sub lblNextAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNextAlarm.Click
        'Go to next alarm in alarm list
        NextAlarm()
        ' Clicking stops the 5000 ms auto-advance so the chosen entry stays on screen.
        Me.Timer1.Enabled = False
    End Sub

    '------------------------------------------------------------
    ' Change Cursor when mouse Enter in lblNextAlarm
    '------------------------------------------------------------
    Private Sub lblNextAlarm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNextAlarm.MouseEnter
        lblNextAlarm.Image = My.Resources.calbutton_nextMonth_hover
    End Sub

    '------------------------------------------------------------
    ' Change Cursor when mouse Leave out lblNextAlarm
    '------------------------------------------------------------
    Private Sub lblNextAlarm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNextAlarm.MouseLeave
        lblNextAlarm.Image = My.Resources.calbutton_nextMonth
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ' lblPrevAlarm Events            '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '------------------------------------------------------------
    ' Change Location for Previous Alarm and preventing timer
    ' When user wants to check alarm Lists intentionally 
    '------------------------------------------------------------
    Private Sub lblPrevAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPrevAlarm.Click
        'Go to prev alarm in alarm list
        PrevAlarm()
        ' Clicking stops the 5000 ms auto-advance so the chosen entry stays on screen.
        Me.Timer1.Enabled = False
    End Sub

    '------------------------------------------------------------
    ' Change Cursor when mouse Enter in lblPrevAlarm
    '------------------------------------------------------------
    Private Sub lblPrevAlarm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrevAlarm.MouseEnter
        lblPrevAlarm.Image = My.Resources.calbutton_prevMonth_hover
    End Sub

    '------------------------------------------------------------
    ' Change Cursor when mouse Leave out lblPrevAlarm
    '------------------------------------------------------------
    Private Sub lblPrevAlarm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrevAlarm.MouseLeave
        lblPrevAlarm.Image = My.Resources.calbutton_prevMonth
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Timer Events             '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '------------------------------------------------------------
    ' Change time Interval for next Timer
    '------------------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Go to Next Alarm in alarm list
        NextAlarm()
    End Sub


    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ' System Alarm Events             '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '------------------------------------------------------------
    ' Decrease the Timer Period from Shutdown
    '------------------------------------------------------------
    Private Sub TimerSYS_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSYS.Tick
        ' The countdown starts at 30 with a 1000 ms interval. The label first shows 29 after one
        ' second, and the action runs on the tick after 0, about 31 seconds after ShowSysAlarm.
        If intSysTimer > 0 Then
            intSysTimer -= 1
            Me.lblTimerStatus.Text = intSysTimer.ToString & strSysTimer
        Else
            'Timer Expired
            RunSysAlarm(Me.strSysMode)
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Cancel System OS Controls Events             '
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '------------------------------------------------------------
    ' Cancel the timer and then hide panelBottom
    '------------------------------------------------------------
    Private Sub btnSysCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysCancel.Click
        ' Cancel leaves intSysTimer where it stopped. ShowSysAlarm resets it to 30 the next time.
        TimerSYS.Enabled = False
        panelBottom.Visible = False
    End Sub

    '------------------------------------------------------------
    ' Run System Alarm 
    '------------------------------------------------------------
    Private Sub btnSysRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysRun.Click
        ' Without a prepared countdown strSysMode is empty, and RunSysAlarm only hides the panel.
        RunSysAlarm(strSysMode)
    End Sub

    '------------------------------------------------------------
    ' Delete Current Task and show next Task if Exist
    '------------------------------------------------------------
    Private Sub lblDeleteTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDeleteTask.Click
        DeleteAlarm()
    End Sub

#End Region


End Class
