' Handles the options dialog's events: saving settings and telling the main form which areas to
' refresh, picking sound files, editing the azan and doa choices for each prayer, making and
' restoring backups, and driving the screen saver. Backup save and restore share a marker file,
' BackupData.jcb, whose four slash-separated tokens record which of events, memos, tasks and
' cities were saved. btnLoadBackup_Click reads that file and keeps its path in
' strLoadedBackupPath, and btnOkLoadBackUp_Click must run after it to copy the data back. The
' handlers set change flags that btnOk_Click reads and then clears through SetChangeOptions. Sound
' and doa settings for each prayer live in strSoundAzan, strSoundDoa and intDoaBeforeAzan, indexed
' by the selected row of chklistOughatAzanAlarm.
Option Explicit On
Imports System.IO
Imports System.Diagnostics

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "SubParts"

    Private Structure Coordinate
        Dim City As String
        Dim X As String
        Dim Y As String
    End Structure


    Private Structure SkinName
        Dim FaName As String
        Dim EnName As String
    End Structure
#End Region

#Region "Buttons"

    ''' <summary>
    ''' Settings are written first, so the main form reads the new values when AfterCloseOptions
    ''' runs. A desk-calendar or backup-load change sends a single "Date" refresh and skips the
    ''' panel-specific ones. Otherwise each changed area gets its own refresh, and the flags are
    ''' cleared at the end so a later OK does not repeat them.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        'Save settings.
        SetSetting()
        If ChangeDeskCalOptions Then
            frmMainForm.AfterCloseOptions("Date")
            SetChangeOptions(False)
        ElseIf ChangeLoadBackupOptions Then
            frmMainForm.AfterCloseOptions("Date")
            SetChangeOptions(False)
        Else
            If ChangeDatePanelOptions Then
                frmMainForm.AfterCloseOptions("DatePanel")
            End If
            If ChangeMemoPanelOptions Then
                frmMainForm.AfterCloseOptions("MemoPanel")
            End If
            If ChangeTaskPanelOptions Then
                frmMainForm.AfterCloseOptions("TaskPanel")
            End If
            If ChangeIconOptions Then
                frmMainForm.AfterCloseOptions("NotifyIcon")
            End If
            If ChangePositionOption Then
                frmMainForm.AfterCloseOptions("Position")
            End If
            ' The "Oughat" refresh clears the prayer-panel, azan-alarm and desktop-background
            ' flags, so none of those three refreshes below is sent in addition to it.
            If ChangeOughatOptions Then
                frmMainForm.AfterCloseOptions("Oughat")

                ChangeAzanAlarmOptions = False
                ChangeOughatPanelOptions = False
                ChangeDesktopBackGroundOptions = False
            End If
            If ChangeOughatPanelOptions Then
                frmMainForm.AfterCloseOptions("OughatPanel")
            End If
            If ChangeAzanAlarmOptions Then
                frmMainForm.AfterCloseOptions("AzanAlarm")
            End If
            If ChangeDesktopBackGroundOptions Then
                frmMainForm.AfterCloseOptions("DesktopBackGround")
            End If
            SetChangeOptions(False)
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Just close this form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves five browse buttons, and the sender's Name decides which text box (and,
    ''' for the per-prayer buttons, which array slot) gets the chosen file.
    ''' </summary>
    Private Sub SelectSoundFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseAzan.Click, btnBrowseDoa.Click, btnSelectDoaFile.Click, btnSelectAlarmFile.Click, btnSelectAzanFile.Click
        'Open a file dialog to select a sound file.
        Dim fd As New OpenFileDialog

        fd.CheckFileExists = True
        fd.CheckPathExists = True
        fd.Filter = "WAV and MP3 Files|*.wav;*.mp3"
        fd.DefaultExt = "*.wav"
        fd.InitialDirectory = GetMeSoundFolder()
        fd.Multiselect = False
        fd.Title = "Open Sound File"

        ' Comparison operators bind left to right, so this reads (ShowDialog = OK) = False and is
        ' true for any result other than OK.
        If fd.ShowDialog = Windows.Forms.DialogResult.OK = False Then
            fd.Dispose()
            Exit Sub
        Else
            Dim Result As String
            ' Files outside the sound folder are refused. Only SafeFileName (the bare name) is
            ' kept, so stored sound values are names inside that folder rather than full paths.
            If IsInDirectory(fd.FileName, GetMeSoundFolder) Then
                Result = fd.SafeFileName
            Else
                MsgBox("شما نباید از فولدری غیر از فولدر صداها فایل انتخاب کنید.", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight, "انتخاب فایل")
                fd.Dispose()
                Exit Sub
            End If

            Select Case CType(sender, Button).Name
                Case "btnSelectAzanFile"
                    txtAzanFilePath.Text = Result
                Case "btnSelectAlarmFile"
                    txtAlarmFilePath.Text = Result
                Case "btnSelectDoaFile"
                    txtDoaFilePath.Text = Result
                Case "btnBrowseDoa"
                    txtShowDoaSoundFile.Text = Result
                    ' With no prayer row selected (index -1) only the text box changes and no
                    ' array slot is written.
                    If chklistOughatAzanAlarm.SelectedIndex >= 0 Then strSoundDoa(chklistOughatAzanAlarm.SelectedIndex) = txtShowDoaSoundFile.Text
                Case "btnBrowseAzan"
                    txtShowAzanSoundFile.Text = Result
                    If chklistOughatAzanAlarm.SelectedIndex >= 0 Then strSoundAzan(chklistOughatAzanAlarm.SelectedIndex) = txtShowAzanSoundFile.Text
            End Select

            fd.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Creates a new timestamped folder under the chosen folder, copies each selected data set into
    ''' it, and writes BackupData.jcb to record which sets were included.
    ''' </summary>
    Private Sub btnShowSaveBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSaveBackup.Click
        'Open directory form to select a new folder.
        Dim fd As New FolderBrowserDialog

        fd.Description = "Select Folder"
        fd.ShowNewFolderButton = True

        If fd.ShowDialog = Windows.Forms.DialogResult.OK = False Then
            fd.Dispose()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim TargetFolder As String, SaveDataString As String
        ' SaveDataString first holds the chosen path with a trailing backslash. It is reset to
        ' build the marker text once the target folder is known.
        TargetFolder = "" : SaveDataString = IIf(Strings.Right(fd.SelectedPath, 1) = "\", fd.SelectedPath, fd.SelectedPath & "\")
        ' Repeats until the timestamped name (Jalali date plus hour-minute-second-millisecond) is
        ' not already on disk. For example 1402-5-7-14-3-9-250 becomes a new folder; a clash is
        ' retried with a later clock reading.
        While True
            TargetFolder = SaveDataString & "Jalali Calendar Backup - " & ShamsiDate.CurrentJalaliDate.Year_.ToString & "-" & ShamsiDate.CurrentJalaliDate.Month_.ToString & "-" & ShamsiDate.CurrentJalaliDate.Day_.ToString & "-" & DateTime.Now.Hour.ToString & "-" & DateTime.Now.Minute.ToString & "-" & DateTime.Now.Second.ToString & "-" & DateTime.Now.Millisecond.ToString & "\"
            If My.Computer.FileSystem.DirectoryExists(TargetFolder) = False Then Exit While
        End While
        My.Computer.FileSystem.CreateDirectory(TargetFolder)

        SaveDataString = ""

        '------------------------------------------------------------------
        '-----Saving events---------------------------------------------- 
        '------------------------------------------------------------------
        If chkSaveBackupEvent.Checked Then
            ' The markers are added in a fixed order (events, memo, task, cities), each ending in
            ' "/". With only events and tasks checked the text is
            ' "EventsBackup/NoMemoBackup/TaskBackup/NoCitiesBackup/", and btnLoadBackup_Click
            ' reads the tokens back by position.
            SaveDataString = SaveDataString & "EventsBackup/"
            If My.Computer.FileSystem.DirectoryExists(TargetFolder & "Events") = False Then
                My.Computer.FileSystem.CreateDirectory(TargetFolder & "Events")
            End If
            My.Computer.FileSystem.CopyDirectory(GetMeEventsFolder, TargetFolder & "Events")
        Else
            SaveDataString = SaveDataString & "NoEventsBackup/"
        End If

        '------------------------------------------------------------------
        '-----Saving Memos------------------------------------------------ 
        '------------------------------------------------------------------
        If chkSaveBackupMemo.Checked Then
            SaveDataString = SaveDataString & "MemoBackup/"
            If My.Computer.FileSystem.DirectoryExists(TargetFolder & "Memo") = False Then
                My.Computer.FileSystem.CreateDirectory(TargetFolder & "Memo")
            End If
            My.Computer.FileSystem.CopyDirectory(GetMeMemoFolder, TargetFolder & "Memo")
        Else
            SaveDataString = SaveDataString & "NoMemoBackup/"
        End If

        '------------------------------------------------------------------
        '-----Saving Tasks------------------------------------------------ 
        '------------------------------------------------------------------
        If chkSaveBackupTask.Checked Then
            SaveDataString = SaveDataString & "TaskBackup/"
            If My.Computer.FileSystem.DirectoryExists(TargetFolder & "Task") = False Then
                My.Computer.FileSystem.CreateDirectory(TargetFolder & "Task")
            End If
            My.Computer.FileSystem.CopyDirectory(GetMeTaskFolder, TargetFolder & "Task")
        Else
            SaveDataString = SaveDataString & "NoTaskBackup/"
        End If

        '------------------------------------------------------------------
        '-----Saving Cities----------------------------------------------- 
        '------------------------------------------------------------------
        If chkSaveBackupCities.Checked Then
            SaveDataString = SaveDataString & "CitiesBackup/"
            If My.Computer.FileSystem.DirectoryExists(TargetFolder & "Cities") = False Then
                My.Computer.FileSystem.CreateDirectory(TargetFolder & "Cities")
            End If
            ' Cities are a single file copied into a Cities subfolder, overwriting any file of the
            ' same name. The other three sets are whole directories.
            My.Computer.FileSystem.CopyFile(GetMeCitiesDataFile, TargetFolder & "Cities\" & "Cities.jcl", True)
        Else
            SaveDataString = SaveDataString & "NoCitiesBackup/"
        End If

        '------------------------------------------------------------------
        '-----Saving Data file name--------------------------------------- 
        '------------------------------------------------------------------
        My.Computer.FileSystem.WriteAllText(TargetFolder & "BackupData.jcb", SaveDataString, False)

        fd.Dispose()
        Me.Cursor = Cursors.Default
        MsgBox("اطلاعات پشتیبان ذخیره شد.", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Keeps the save button enabled only while at least one data set is checked, so a backup
    ''' always contains something.
    ''' </summary>
    Private Sub chkSaveBackup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveBackupTask.CheckedChanged, chkSaveBackupMemo.CheckedChanged, chkSaveBackupEvent.CheckedChanged, chkSaveBackupCities.CheckedChanged
        If Not chkSaveBackupEvent.Checked And Not chkSaveBackupMemo.Checked And Not chkSaveBackupTask.Checked And Not chkSaveBackupCities.Checked Then
            btnShowSaveBackup.Enabled = False
        Else
            btnShowSaveBackup.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the restore button. btnLoadBackup_Click and btnOkLoadBackUp_Click also set
    ''' these checkboxes, which fires this handler.
    ''' </summary>
    Private Sub chkLoadBackup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoadBackupTask.CheckedChanged, chkLoadBackupMemo.CheckedChanged, chkLoadBackupEvent.CheckedChanged, chkLoadBackupCities.CheckedChanged
        If Not chkLoadBackupEvent.Checked And Not chkLoadBackupMemo.Checked And Not chkLoadBackupTask.Checked And Not chkLoadBackupCities.Checked Then
            btnOkLoadBackUp.Enabled = False
        Else
            btnOkLoadBackUp.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reads a BackupData.jcb marker and enables only the restore checkboxes for sets that the
    ''' backup actually holds. It does not restore anything itself.
    ''' </summary>
    Private Sub btnLoadBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadBackup.Click
        'Open a file dialog to select a backup file.
        Dim fd As New OpenFileDialog

        fd.CheckFileExists = True
        fd.CheckPathExists = True
        fd.Filter = "Jalali Calendar Backup File|*.jcb"
        fd.DefaultExt = "*.jcb"
        fd.Multiselect = False
        fd.Title = "Open Backup File"

        If fd.ShowDialog = Windows.Forms.DialogResult.OK = False Then
            fd.Dispose()
            Exit Sub
        End If

        Dim LoadDataString As String, LoadData() As String
        LoadDataString = My.Computer.FileSystem.ReadAllText(fd.FileName)
        ' A marker written by the save handler splits into five parts (the trailing "/" leaves an
        ' empty fifth), so the count check below passes. Fewer than four tokens means the file was
        ' not written that way.
        LoadData = Strings.Split(LoadDataString, "/")

        If LoadData.GetLength(0) < 4 Then
            MsgBox("فایل پشتیبان قابل بارگذاری نیست.", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight)
            fd.Dispose()
            Exit Sub
        End If

        ' Each position is compared with its positive token. Anything else, including a
        ' "No...Backup" token, unchecks and disables that set so it cannot be restored.
        If LoadData(0) = "EventsBackup" Then
            chkLoadBackupEvent.Checked = True
            chkLoadBackupEvent.Enabled = True
        Else
            chkLoadBackupEvent.Checked = False
            chkLoadBackupEvent.Enabled = False
        End If

        If LoadData(1) = "MemoBackup" Then
            chkLoadBackupMemo.Checked = True
            chkLoadBackupMemo.Enabled = True
        Else
            chkLoadBackupMemo.Checked = False
            chkLoadBackupMemo.Enabled = False
        End If

        If LoadData(2) = "TaskBackup" Then
            chkLoadBackupTask.Checked = True
            chkLoadBackupTask.Enabled = True
        Else
            chkLoadBackupTask.Checked = False
            chkLoadBackupTask.Enabled = False
        End If

        If LoadData(3) = "CitiesBackup" Then
            chkLoadBackupCities.Checked = True
            chkLoadBackupCities.Enabled = True
        Else
            chkLoadBackupCities.Checked = False
            chkLoadBackupCities.Enabled = False
        End If

        ' Stored for btnOkLoadBackUp_Click, which finds the backup folder as this file's parent.
        strLoadedBackupPath = fd.FileName
        fd.Dispose()

    End Sub

    ''' <summary>
    ''' Replaces the current data with the sets checked in the dialog, after a Yes/No confirmation.
    ''' It relies on strLoadedBackupPath set earlier by btnLoadBackup_Click; when that is empty or
    ''' its folder is gone, it returns without changes.
    ''' </summary>
    Private Sub btnOkLoadBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkLoadBackUp.Click

        If MsgBox("تمام اطلاعات فایل پشتیبان جایگزین اطلاعات فعلی خواهند شد. آیا ادامه می دهید؟", MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        If strLoadedBackupPath = "" Then Exit Sub
        Dim BackupFolder As String
        BackupFolder = My.Computer.FileSystem.GetParentPath(strLoadedBackupPath)
        ' A trailing backslash is ensured so subfolder names such as "Events" can be appended
        ' directly.
        BackupFolder = IIf(Strings.Right(BackupFolder, 1) = "\", BackupFolder, BackupFolder & "\")
        If My.Computer.FileSystem.DirectoryExists(BackupFolder) = False Then
            Exit Sub
        End If

        Dim TargetFolder As String

        Me.Cursor = Cursors.WaitCursor

        '------------------------------------------------------------------
        '-----Loading events-----------------------------------------------
        '------------------------------------------------------------------
        If chkLoadBackupEvent.Checked Then
            TargetFolder = GetMeEventsFolder()
            Try
                ' The current folder is deleted before copying. If the backup has no Events
                ' subfolder, the deletion still happens and nothing is copied in. Any failure in
                ' the delete or copy only shows a message, and the remaining sets are still
                ' processed.
                My.Computer.FileSystem.DeleteDirectory(TargetFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                TargetFolder = GetMeEventsFolder()
                If My.Computer.FileSystem.DirectoryExists(BackupFolder & "Events") Then
                    My.Computer.FileSystem.CopyDirectory(BackupFolder & "Events", TargetFolder)
                End If
            Catch ex As Exception
                MsgBox("مشکلی در بارگذاری پشتیبان رویدادها به وجود آمده است." & vbCrLf & _
                       "این مشکل می تواند به این علت باشد که اطلاعات فعلی رویدادها در برنامه دیگری در حال استفاده است.", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical)
            End Try
        End If


        '------------------------------------------------------------------
        '-----Loading Memos------------------------------------------------ 
        '------------------------------------------------------------------
        If chkLoadBackupMemo.Checked Then
            ' Memos follow the same delete-then-copy steps as events.
            TargetFolder = GetMeMemoFolder()
            Try
                My.Computer.FileSystem.DeleteDirectory(TargetFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                TargetFolder = GetMeMemoFolder()
                If My.Computer.FileSystem.DirectoryExists(BackupFolder & "Memo") Then
                    My.Computer.FileSystem.CopyDirectory(BackupFolder & "Memo", TargetFolder)
                End If
            Catch ex As Exception
                MsgBox("مشکلی در بارگذاری پشتیبان یادداشتها به وجود آمده است." & vbCrLf & _
                       "این مشکل می تواند به این علت باشد که اطلاعات فعلی یادداشتها در برنامه دیگری در حال استفاده است.", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical)
            End Try
        End If

        '------------------------------------------------------------------
        '-----Loading Tasks------------------------------------------------ 
        '------------------------------------------------------------------
        If chkLoadBackupTask.Checked Then
            ' Tasks follow the same delete-then-copy steps as events.
            TargetFolder = GetMeTaskFolder()
            Try
                My.Computer.FileSystem.DeleteDirectory(TargetFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                TargetFolder = GetMeTaskFolder()
                If My.Computer.FileSystem.DirectoryExists(BackupFolder & "Task") Then
                    My.Computer.FileSystem.CopyDirectory(BackupFolder & "Task", TargetFolder)
                End If
            Catch ex As Exception
                MsgBox("مشکلی در بارگذاری پشتیبان وظایف به وجود آمده است." & vbCrLf & _
                       "این مشکل می تواند به این علت باشد که اطلاعات فعلی وظایف در برنامه دیگری در حال استفاده است.", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical)
            End Try
        End If

        '------------------------------------------------------------------
        '-----Loading Cities----------------------------------------------- 
        '------------------------------------------------------------------
        If chkLoadBackupCities.Checked Then
            ' Cities are overwritten by reading the backup file's text and writing it over the
            ' current cities file. When the backup has no Cities.jcl, the current file is left
            ' untouched.
            TargetFolder = GetMeCitiesDataFile()
            Try
                If My.Computer.FileSystem.FileExists(BackupFolder & "Cities\Cities.jcl") Then
                    Dim CityData As String
                    CityData = My.Computer.FileSystem.ReadAllText(BackupFolder & "Cities\Cities.jcl")
                    My.Computer.FileSystem.WriteAllText(TargetFolder, CityData, False)
                End If
            Catch ex As Exception
                MsgBox("مشکلی در بارگذاری پشتیبان شهرها به وجود آمده است." & vbCrLf & _
                       "این مشکل می تواند به این علت باشد که اطلاعات فعلی شهرها در برنامه دیگری در حال استفاده است.", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical)
            End Try
        End If

        ' All restore controls are reset and disabled, so another restore requires choosing a
        ' backup file again through btnLoadBackup_Click.
        chkLoadBackupEvent.Checked = False
        chkLoadBackupMemo.Checked = False
        chkLoadBackupTask.Checked = False
        chkLoadBackupCities.Checked = False
        chkLoadBackupEvent.Enabled = False
        chkLoadBackupMemo.Enabled = False
        chkLoadBackupTask.Enabled = False
        chkLoadBackupCities.Enabled = False

        btnOkLoadBackUp.Enabled = False
        Me.Cursor = Cursors.Default

        ' The task list is reloaded here, and ChangeLoadBackupOptions makes a later OK send the
        ' "Date" refresh to the main form.
        LoadTaskList(taskData)
        ChangeLoadBackupOptions = True
        MsgBox("اطلاعات پشتیبان بارگذاری شد.", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Passing a folder path to Process.Start opens it through the shell, normally in the file
    ''' explorer.
    ''' </summary>
    Private Sub lnkGotoAdjustHijriFolder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGotoAdjustHijriFolder.LinkClicked
        Dim AdjustHijriFolder As String
        AdjustHijriFolder = GetMeAdjustHijriFolder()
        Process.Start(AdjustHijriFolder)
    End Sub

    ''' <summary>
    ''' Opens the web page in the default browser.
    ''' </summary>
    Private Sub lnkGotoGetAdjustHijri_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGotoGetAdjustHijri.LinkClicked
        Process.Start("http://softwaresite.example/category/jalalicalendar/adjusthijri/")
    End Sub

    ''' <summary>
    ''' The manual Hijri adjustment combo is usable only when adjustment by file is turned off.
    ''' </summary>
    Private Sub chkAdjustHijriByFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdjustHijriByFile.CheckedChanged
        cmbHijriAdjust.Enabled = Not chkAdjustHijriByFile.Checked
    End Sub

    ''' <summary>
    ''' Only one option panel is visible at a time. The panel is keyed by the node's full path, and
    ''' lastNodeSelected remembers which one to hide when the selection moves.
    ''' </summary>
    Private Sub trvOptionList_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvOptionList.AfterSelect
        Dim NowNodeSelected As String

        '---Getting path of the node that it's property selected is changed to true
        NowNodeSelected = e.Node.FullPath

        '---Change last node selected visibility to false
        SetPanelVisibility(lastNodeSelected, False)

        '---Switch last node selected path
        lastNodeSelected = NowNodeSelected

        '---Show corresponding option panel
        SetPanelVisibility(NowNodeSelected, True)

    End Sub

    ''' <summary>
    ''' Opens the site in the default browser.
    ''' </summary>
    Private Sub lnkPrayTimes_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPrayTimes.LinkClicked
        Process.Start("http://praytimes.org")
    End Sub

    ''' <summary>
    ''' Each sound browse button is enabled only while its matching sound checkbox is ticked.
    ''' </summary>
    Private Sub chkSoundAzanHas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundAzanHas.CheckedChanged
        btnSelectAzanFile.Enabled = chkSoundAzanHas.Checked
    End Sub

    Private Sub chkSoundDoaHas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundDoaHas.CheckedChanged
        btnSelectDoaFile.Enabled = chkSoundDoaHas.Checked
    End Sub

    Private Sub chkSoundAlarmHas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundAlarmHas.CheckedChanged
        btnSelectAlarmFile.Enabled = chkSoundAlarmHas.Checked
    End Sub

    ''' <summary>
    ''' Index 7 is the entry that reveals the custom angle editors. Choosing it fills them from the
    ''' saved custom angles, and any other entry hides them along with the save button.
    ''' </summary>
    Private Sub cmbOughatCalcMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOughatCalcMethod.SelectedIndexChanged
        Dim CustomVisible As Boolean = False
        If cmbOughatCalcMethod.SelectedIndex = 7 Then
            CustomVisible = True

            txtOughatFajrAngle.Text = My.Settings.OughatCustomFajrAngle
            txtOughatMaghribAngle.Text = My.Settings.OughatCustomMaghribAngle
            txtOughatIshaAngle.Text = My.Settings.OughatCustomIshaAngle
            txtOughatImsakAngle.Text = My.Settings.OughatCustomImsakAngle
        End If

        lblOughatFajrAngle.Visible = CustomVisible
        txtOughatFajrAngle.Visible = CustomVisible

        lblOughatMaghribAngle.Visible = CustomVisible
        txtOughatMaghribAngle.Visible = CustomVisible

        lblOughatIshaAngle.Visible = CustomVisible
        txtOughatIshaAngle.Visible = CustomVisible

        btnOughatSaveCostumMethod.Visible = CustomVisible

        txtOughatImsakAngle.Visible = CustomVisible
        lblOughatImsakAngle.Visible = CustomVisible


    End Sub

    ''' <summary>
    ''' All four texts are converted with CDbl (current culture) before any setting is written. One
    ''' bad entry jumps to the Catch, so none of the four angles is saved.
    ''' </summary>
    Private Sub btnOughatSaveCostumMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOughatSaveCostumMethod.Click

        Try
            Dim FajrAngle As Double = CDbl(txtOughatFajrAngle.Text)
            Dim MaghribAngle As Double = CDbl(txtOughatMaghribAngle.Text)
            Dim IshaAngle As Double = CDbl(txtOughatIshaAngle.Text)
            Dim ImsakAngle As Double = CDbl(txtOughatImsakAngle.Text)

            My.Settings.OughatCustomFajrAngle = FajrAngle
            My.Settings.OughatCustomMaghribAngle = MaghribAngle
            My.Settings.OughatCustomIshaAngle = IshaAngle
            My.Settings.OughatCustomImsakAngle = ImsakAngle

            ' Makes the next OK send the "Oughat" refresh to the main form.
            ChangeOughatOptions = True

        Catch ex As Exception
            MsgBox("خطای ورودی! اعداد را از نوع اعشاری وارد کنید.", MsgBoxStyle.MsgBoxRtlReading Or MsgBoxStyle.Exclamation)
            txtOughatFajrAngle.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' All five position radio buttons share this handler, and the checked button's Tag becomes the
    ''' stored position value. The handler also fires for the button being unchecked, but the newly
    ''' checked one fires as well.
    ''' </summary>
    Private Sub radPositionButtomRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPositionTopRight.CheckedChanged, radPositionButtomRight.CheckedChanged, radPositionButtomLeft.CheckedChanged, radPositionTopLeft.CheckedChanged, radPositionCustom.CheckedChanged
        strDeskCalPositionTag = CType(sender, RadioButton).Tag
    End Sub

    ''' <summary>
    ''' The dialog opens on the saved holiday color. The chosen color is kept only as the label's
    ''' ForeColor, so the label itself carries the choice.
    ''' </summary>
    Private Sub lblHolidayFontColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHolidayFontColor.Click
        Dim cd As New ColorDialog
        cd.AnyColor = True
        cd.Color = My.Settings.HolidayColor

        If cd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblHolidayFontColor.ForeColor = cd.Color
        End If

        cd.Dispose()
        cd = Nothing
    End Sub

    ''' <summary>
    ''' Loads the selected prayer's doa choice and sound files from the arrays into the editors,
    ''' using the selected row index as the array index.
    ''' </summary>
    Private Sub chklistOughatAzanAlarm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chklistOughatAzanAlarm.SelectedIndexChanged
        If chklistOughatAzanAlarm.SelectedIndex < 0 Then Exit Sub
        Dim OughatName As String = chklistOughatAzanAlarm.SelectedItem.ToString
        lblShowDoa.Text = "دعا قبل از " & OughatName
        lblShowDoaSoundFile.Text = "فایل صوتی دعا قبل از " & OughatName
        lblShowAzanSoundFile.Text = "فایل صوتی " & OughatName

        ' Setting this index fires cmbShowDoa_SelectedIndexChanged, which writes the same value
        ' back into intDoaBeforeAzan.
        cmbShowDoa.SelectedIndex = intDoaBeforeAzan(chklistOughatAzanAlarm.SelectedIndex)
        txtShowAzanSoundFile.Text = strSoundAzan(chklistOughatAzanAlarm.SelectedIndex)
        txtShowDoaSoundFile.Text = strSoundDoa(chklistOughatAzanAlarm.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Stores the literal "Default" for the selected prayer instead of a file name. Nothing happens
    ''' when no prayer row is selected.
    ''' </summary>
    Private Sub btnSetDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDefaultAzan.Click, btnSetDefaultDoa.Click
        If chklistOughatAzanAlarm.SelectedIndex < 0 Then Exit Sub

        Select Case CType(sender, Button).Name
            Case "btnSetDefaultDoa"
                txtShowDoaSoundFile.Text = "Default"
                strSoundDoa(chklistOughatAzanAlarm.SelectedIndex) = txtShowDoaSoundFile.Text
            Case "btnSetDefaultAzan"
                txtShowAzanSoundFile.Text = "Default"
                strSoundAzan(chklistOughatAzanAlarm.SelectedIndex) = txtShowAzanSoundFile.Text
        End Select

    End Sub

    ''' <summary>
    ''' Writes the doa choice back into the selected prayer's slot, and is skipped when no row is
    ''' selected.
    ''' </summary>
    Private Sub cmbShowDoa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShowDoa.SelectedIndexChanged
        If chklistOughatAzanAlarm.SelectedIndex < 0 Then Exit Sub

        intDoaBeforeAzan(chklistOughatAzanAlarm.SelectedIndex) = cmbShowDoa.SelectedIndex
    End Sub


#End Region

#Region "ScreenSaver"

    ''' <summary>
    ''' The result of InstallScreenSaver decides the controls: on success the run and options
    ''' buttons are enabled and the description label is hidden, on failure the reverse.
    ''' </summary>
    Private Sub btnScreenSaverInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreenSaverInstall.Click

        Dim res As Boolean = Functions.InstallScreenSaver()
        lblScreenSaverDescription.Visible = Not res
        btnScreenSaverOptions.Enabled = res
        btnScreenSaverRun.Enabled = res
    End Sub

    Private Sub btnScreenSaverRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreenSaverRun.Click
        Dim path As String = Functions.GetMeScreenSaverPath()
        Try
            ' "/s" is the standard switch that starts a Windows screen saver running. Any start
            ' failure is shown as a message instead of being thrown.
            Dim si As New ProcessStartInfo(path, "/s")
            Process.Start(si)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnScreenSaverOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreenSaverOptions.Click
        Dim path As String = Functions.GetMeScreenSaverPath()
        Try
            ' "/c" is the screen saver configuration switch. UseShellExecute is off, so the file
            ' is started directly rather than through the shell.
            Dim si As New ProcessStartInfo(path, "/c:12")
            si.UseShellExecute = False
            Process.Start(si)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

End Class
