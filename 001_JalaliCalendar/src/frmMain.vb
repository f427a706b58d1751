''' <summary>
''' Runs the tray side of a Jalali desktop calendar and the floating task panel that this form
''' itself is, and coordinates the separate date, memo and Oughat panel forms. A timer drives it
''' all: on its first tick, and whenever the day changes, it rebuilds today's alarm list from azan
''' times and stored tasks, refreshes the tray icon and menus, and shows, skins and places each
''' panel. The shared flags blnShowDeskCal and the four blnXxxPanelShown values record which panels
''' are up, and the skin, opacity, layout and location routines read them, so the show/hide routines
''' must run before the layout step. Each tick also fires the alarms whose hour and minute match the
''' clock, moving them to nowAlarmList and handing their attachment texts to frmAlarm.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Date last handled by TimerDate_Tick; a difference from Date.Today is how the tick notices
    ''' that the day has rolled over, and it is updated only after that day's refresh has run.
    ''' </summary>
    Private OldDate As Date
    ''' <summary>
    ''' Jalali form of OldDate, compared with today's Jalali month and year so that the month's
    ''' event list is reloaded only when the Jalali month or year changes, not on every new day.
    ''' </summary>
    Private OldJalaliDate As ShamsiDate.JalaliDate
    ''' <summary>
    ''' Stays True until the first TimerDate tick builds the alarms and desktop panels, because
    ''' frmMain_Load itself does neither.
    ''' </summary>
    Dim FirstShowDeskCal As Boolean = True

    ''' <summary>
    ''' Alarms still pending for today, indexed from 1 as in every VB Collection. AddAlarm clears
    ''' and refills it, and the tick removes each alarm as it fires, so each entry fires at most
    ''' once per rebuild.
    ''' </summary>
    Private AlarmList As New Collection
    Dim hasAlarm As Boolean 'True if nowAlarmlist has any alarm.
    ''' <summary>
    ''' Cursor for the alarm scan in TimerDate_Tick; it advances only when the current item is kept,
    ''' because a removal shifts the next item into the same index.
    ''' </summary>
    Dim itIndex As Integer
    ''' <summary>
    ''' Offset of the mouse inside the header captured on MouseDown and used by MouseMove to drag
    ''' the task panel.
    ''' </summary>
    Dim intXmove, intYmove As Integer


    ''' <summary>
    ''' Attachment texts of the alarms firing on the current tick, each appended after vbCrLf, so a
    ''' non-empty value always starts with a line break. ShowAlarm hands it to frmAlarm and then
    ''' empties it.
    ''' </summary>
    Dim attachmentList As String = ""

    '==========================================================================================================================================================
    '-------------------------------------------------------------------------- SetSkin -----------------------------------------------------------------------
    Private Sub SetSkin()
        ' Both branches set BackColor to the skin's transparent colour; only a transparent skin
        ' also makes it the TransparencyKey, so pixels of that colour become see-through, while an
        ' opaque skin clears the key and the colour shows as a plain background.
        If currentSkin.Transparent Then
            Me.BackColor = currentSkin.TransparentColor
            Me.TransparencyKey = currentSkin.TransparentColor
        Else
            Me.BackColor = currentSkin.TransparentColor
            Me.TransparencyKey = Nothing
        End If

        Me.panelHeader.BackColor = currentSkin.TiTleBackColor
        Me.lblTaskTitle.ForeColor = currentSkin.TitleFontColor

        Me.panelBody.BackColor = currentSkin.BodyBackColor

        Me.panelFooter.BackColor = currentSkin.FooterBackColor


        ' Old background images are disposed before new ones are loaded, because Image.FromFile
        ' keeps its file open until the image is disposed. When a panel has no image,
        ' BackgroundImage is Nothing, the call throws and the empty Catch skips it.
        Try
            Me.panelHeader.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            Me.panelBody.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            Me.panelFooter.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try

        Dim FullFileName As String = ""

        ' An empty skin name selects the built-in header, footer and body images from the project
        ' resources; any other name is a subfolder of the skins folder expected to hold
        ' header.png, body.png and footer.png.
        If currentSkin.EnName = "" Then
            Me.panelHeader.BackgroundImage = My.Resources.header
            Me.panelFooter.BackgroundImage = My.Resources.footer
            Me.panelBody.BackgroundImage = My.Resources.body
        Else

            ' Each region uses its image only when the skin says it has one and the file exists;
            ' otherwise the image is cleared and the region shows its back colour alone. Layout is
            ' read from My.Settings, the same values LoadSettings copies into currentSkin.
            FullFileName = GetMeSkinsFolder() & currentSkin.EnName & "\header.png"
            If currentSkin.hasTitleImage And My.Computer.FileSystem.FileExists(FullFileName) Then
                Me.panelHeader.BackgroundImage = Image.FromFile(FullFileName)
                Me.panelHeader.BackgroundImageLayout = My.Settings.SkinTitleImageLayout
            Else
                Me.panelHeader.BackgroundImage = Nothing
            End If


            FullFileName = GetMeSkinsFolder() & currentSkin.EnName & "\body.png"
            If currentSkin.hasBodyImage And My.Computer.FileSystem.FileExists(FullFileName) Then
                Me.panelBody.BackgroundImage = Image.FromFile(FullFileName)
                Me.panelBody.BackgroundImageLayout = My.Settings.SkinBodyImageLayout
            Else
                Me.panelBody.BackgroundImage = Nothing
            End If


            FullFileName = GetMeSkinsFolder() & currentSkin.EnName & "\footer.png"
            If currentSkin.hasFooterImage And My.Computer.FileSystem.FileExists(FullFileName) Then
                Me.panelFooter.BackgroundImage = Image.FromFile(FullFileName)
                Me.panelFooter.BackgroundImageLayout = My.Settings.SkinFooterImageLayout
            Else
                Me.panelFooter.BackgroundImage = Nothing
            End If

        End If

        ' Opacity is stored as a percentage, so a setting of 80 becomes 0.8. MakeDesktopCal forces
        ' the setting into 50 to 100 before the panels are built.
        Me.Opacity = My.Settings.DeskCalOpacity / 100
    End Sub

    '================================================================================================================================================================
    '-------------------------------------------------------------------------- AfterCloseOptions ---------------------------------------------------------------

    Public Sub AfterCloseOptions(ByVal Mode As String) 'Called by Options form.
        ' Mode names which group of options changed, so only the affected parts are rebuilt: date
        ' changes rebuild alarms and the whole desktop set; task changes rebuild alarms and the
        ' task panel and then re-place every panel, since the task panel's height may change; memo
        ' changes also re-place. An unknown mode does nothing.
        Select Case Mode
            Case "Date"
                AddAlarm()
                MakeDesktopCal()
            Case "NotifyIcon"
                MakeNotifyIcon()
            Case "Task"
                AddAlarm()
                ForTaskPanel()
                SetPanelsOnDesktop()
            Case "Memo"
                ForMemoPanel()
                SetPanelsOnDesktop()
            Case "Skin"
                ChangeSkin()
            Case "Opacity"
                ChangeOpacity()
            Case Else
        End Select
    End Sub

    '===============================================================================================================================================
    '--------------------------------------------------------------------------- ChangeOpacity -----------------------------------------------------
    Private Sub ChangeOpacity()
        ' Nothing is updated while the desktop calendar is off. The shown flags can be stale at
        ' that point, because the For*Panel routines close or hide forms without clearing them
        ' when blnShowDeskCal is False, so this check must stay first.
        If Not blnShowDeskCal Then Exit Sub

        ' Every panel flagged as shown gets the same opacity, derived from the percentage setting
        ' exactly as in SetSkin.
        If blnDatePanelShown Then frmDate.Opacity = My.Settings.DeskCalOpacity / 100
        If blnMemoPanelShown Then frmMemo.Opacity = My.Settings.DeskCalOpacity / 100
        If blnOughatPanelShown Then frmOughat.Opacity = My.Settings.DeskCalOpacity / 100
        If blnTaskPanelShown Then Me.Opacity = My.Settings.DeskCalOpacity / 100
    End Sub

    '===============================================================================================================================================
    '--------------------------------------------------------------------------- ChangeSkin -----------------------------------------------------
    Private Sub ChangeSkin()
        ' Same guard as ChangeOpacity: with the desktop calendar off, the panel flags are not
        ' trusted and no skin is applied.
        If Not blnShowDeskCal Then Exit Sub

        If blnDatePanelShown Then
            frmDate.SetSkin()
        End If

        If blnMemoPanelShown Then
            frmMemo.SetSkin()
        End If

        If blnOughatPanelShown Then
            frmOughat.SetSkin()
        End If

        ' The task panel is skinned only when it is shown; otherwise its three images are disposed
        ' and cleared so no skin files stay open for a hidden form, and the next SetSkin loads
        ' them afresh.
        If blnTaskPanelShown Then
            SetSkin()
        Else

            Try
                Me.panelHeader.BackgroundImage.Dispose()
            Catch ex As Exception
            End Try
            Try
                Me.panelBody.BackgroundImage.Dispose()
            Catch ex As Exception
            End Try
            Try
                Me.panelFooter.BackgroundImage.Dispose()
            Catch ex As Exception
            End Try


            Me.panelHeader.BackgroundImage = Nothing
            Me.panelBody.BackgroundImage = Nothing
            Me.panelFooter.BackgroundImage = Nothing
        End If
    End Sub

    '===============================================================================================================================================
    '--------------------------------------------------------------------------- AddAlarm ------------------------------------------------------------
    '  Loads alarm list into AlarmList collection.

    Public Sub AddAlarm()

        Dim Alarm As New AlarmRecord
        Dim arr() As String
        Dim ThisMonthEventList As New Collection
        Dim ToDate As ShamsiDate.JalaliDate
        Dim FromDate As ShamsiDate.JalaliDate
        Dim FromDateNewJalali As ShamsiDate.JalaliDate

        ' Clearing first makes the method a full rebuild, so calling it again after an options
        ' change or on a new day cannot leave duplicates or yesterday's alarms behind.
        AlarmList.Clear()

        ' Azan times are computed only when at least one of the three azan alarms is enabled; each
        ' enabled one then adds its own entry.
        If My.Settings.ShowAzanSobAlarm Or My.Settings.ShowAzanZohrAlarm Or My.Settings.ShowAzanMaghrebAlarm Then
            'Add Azan Alarm
            Dim StrAzanSob As String = ""
            Dim StrToloo As String = "" 'Sunrise
            Dim StrAzanZohr As String = "" 'Noon
            Dim StrGhoroob As String = "" 'Sunset
            Dim StrAzanMaghreb As String = ""

            ' Today's Jalali month and day, with the city coordinates from settings, are passed to
            ' Oughat.ProcessALLOughat; the five strings start empty and are read back afterwards
            ' as the alarm times.
            Dim Today As ShamsiDate.JalaliDate = ShamsiDate.To_Hejri(Date.Today)
            Dim X As Double = Today.Month_
            Dim Y As Double = Today.Day_
            Dim Latitude As Double = My.Settings.City_X
            Dim Longitude As Double = My.Settings.City_Y

            'set azan time
            Oughat.ProcessALLOughat(X, Y, Latitude, Longitude, StrAzanSob, StrToloo, StrAzanZohr, StrGhoroob, StrAzanMaghreb)


            '-------------------------------------------------------------------------------------------------
            If My.Settings.ShowAzanSobAlarm Then
                ' Azan alarms share the azan sound, carry the city name as details and no
                ' attachment; Azan = True sets them apart from task alarms. The same Alarm
                ' variable is refilled field by field before each Add.
                Alarm.Azan = True
                Alarm.Title = "اذان صبح"
                Alarm.Details = "به وقت " & My.Settings.CityName
                Alarm.Time = StrAzanSob
                Alarm.SoundPath = My.Settings.SoundAzan
                Alarm.Shown = False
                Alarm.Attachment = ""
                AlarmList.Add(Alarm)
            End If

            '-------------------------------------------------------------------------------------------------
            If My.Settings.ShowAzanZohrAlarm Then
                Alarm.Azan = True
                Alarm.Title = "اذان ظهر"
                Alarm.Details = "به وقت " & My.Settings.CityName
                Alarm.Time = StrAzanZohr
                Alarm.SoundPath = My.Settings.SoundAzan
                Alarm.Shown = False
                Alarm.Attachment = ""
                AlarmList.Add(Alarm)
            End If

            '-------------------------------------------------------------------------------------------------
            If My.Settings.ShowAzanMaghrebAlarm Then
                Alarm.Azan = True
                Alarm.Title = "اذان مغرب"
                Alarm.Details = "به وقت " & My.Settings.CityName
                Alarm.Time = StrAzanMaghreb
                Alarm.SoundPath = My.Settings.SoundAzan
                Alarm.Shown = False
                Alarm.Attachment = ""
                AlarmList.Add(Alarm)
            End If

        End If

        '-------------------------------------------------------------------------------------------------
        'Add Task Alarm With Specified Time
        FromDateNewJalali = ShamsiDate.To_Hejri(Date.Today)
        ' LoadTaskList fills the collection with task records; only those whose EnableAlarm equals
        ' the Persian literal tested below become alarms, while MakeTask shows every task
        ' regardless of that field.
        LoadTaskList(ThisMonthEventList)
        ' The Short counter limits the loop to 32767 tasks. Members such as EnableAlarm are
        ' reached late-bound on Object, so a record lacking one fails only at run time.
        For i As Short = 1 To ThisMonthEventList.Count
            If ThisMonthEventList(i).EnableAlarm = "فعال" Then ' Add Alarm

                ' StartDate and EndDate are slash-separated text: the first part becomes the year,
                ' the second the month, the third the day. A value with fewer than three parts or
                ' a non-numeric part makes the indexing or CInt throw, which stops the whole
                ' rebuild.
                arr = Split(ThisMonthEventList(i).StartDate, "/")
                FromDate.Year_ = CInt(arr(0))
                FromDate.Month_ = CInt(arr(1))
                FromDate.Day_ = CInt(arr(2))
                ' A '-' EndDate marks a task with no end given; ToDate then takes the fixed year,
                ' month and day written below instead of parsed values, and that is what
                ' BetweenDate receives.
                If ThisMonthEventList(i).EndDate = "-" Then
                    ToDate.Year_ = 2000
                    ToDate.Month_ = 12
                    ToDate.Day_ = 29
                Else
                    arr = Split(ThisMonthEventList(i).EndDate, "/")
                    ToDate.Year_ = CInt(arr(0))
                    ToDate.Month_ = CInt(arr(1))
                    ToDate.Day_ = CInt(arr(2))
                End If


                ' RepeatMode picks the rule. Every branch first requires BetweenDate(FromDate,
                ' today, ToDate) to be True; the weekly, monthly and yearly branches add their own
                ' test against today. A RepeatMode outside the five literals adds no alarm.
                Select Case ThisMonthEventList(i).RepeatMode

                    'value may be selected from "یکبار","روزانه","هفتگی","ماهانه","سالانه"
                    Case "یکبار"
                        ' For a one-time task the end date is overwritten with the start date, so
                        ' any stored EndDate is ignored and BetweenDate receives equal bounds.
                        ToDate.Year_ = FromDate.Year_
                        ToDate.Month_ = FromDate.Month_
                        ToDate.Day_ = FromDate.Day_

                        If BetweenDate(FromDate, FromDateNewJalali, ToDate) Then
                            'must show
                            Alarm.Azan = False
                            Alarm.Title = ThisMonthEventList(i).Title
                            ' RepeatTime becomes the time the tick compares by hour and minute.
                            ' Details come from the task's Key plus '.jcl' in the task folder and
                            ' the attachment from Key plus '-attachment.jcl'; each stays empty
                            ' when its file is absent. The other branches fill alarms the same
                            ' way.
                            Alarm.Time = ThisMonthEventList(i).RepeatTime
                            Alarm.SoundPath = My.Settings.SoundAlarm
                            Alarm.Shown = False
                            Alarm.Details = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl") Then
                                Alarm.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl")
                            End If

                            Alarm.Attachment = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl") Then
                                Alarm.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl")
                            End If

                            AlarmList.Add(Alarm)
                        End If

                    Case "روزانه"
                        If BetweenDate(FromDate, FromDateNewJalali, ToDate) Then
                            'must show
                            Alarm.Azan = False
                            Alarm.Title = ThisMonthEventList(i).Title
                            Alarm.Time = ThisMonthEventList(i).RepeatTime
                            Alarm.SoundPath = My.Settings.SoundAlarm
                            Alarm.Shown = False
                            Alarm.Details = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl") Then
                                Alarm.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl")
                            End If

                            Alarm.Attachment = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl") Then
                                Alarm.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl")
                            End If

                            AlarmList.Add(Alarm)
                        End If

                    Case "هفتگی"

                        If BetweenDate(FromDate, FromDateNewJalali, ToDate) Then
                            ' Weekly tasks fire only when the name Days_Name returns for today's
                            ' weekday equals the stored RepeatWeekDay text exactly, including
                            ' spelling and any spaces.
                            If Days_Name(FromDateNewJalali.Weekday_) = ThisMonthEventList(i).RepeatWeekDay Then
                                'must show
                                Alarm.Azan = False
                                Alarm.Title = ThisMonthEventList(i).Title
                                Alarm.Time = ThisMonthEventList(i).RepeatTime
                                Alarm.SoundPath = My.Settings.SoundAlarm
                                Alarm.Shown = False
                                Alarm.Details = ""
                                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl") Then
                                    Alarm.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl")
                                End If

                                Alarm.Attachment = ""
                                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl") Then
                                    Alarm.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl")
                                End If

                                AlarmList.Add(Alarm)
                            End If
                        End If

                    Case "ماهانه"

                        If BetweenDate(FromDate, FromDateNewJalali, ToDate) Then
                            ' Monthly tasks keep the day of month as text in RepeatMonthDay; CInt
                            ' turns it into a number compared with today's Jalali day, so a
                            ' non-numeric value throws here.
                            If FromDateNewJalali.Day_ = CInt(ThisMonthEventList(i).RepeatMonthDay) Then
                                'must show
                                Alarm.Azan = False
                                Alarm.Title = ThisMonthEventList(i).Title
                                Alarm.Time = ThisMonthEventList(i).RepeatTime
                                Alarm.SoundPath = My.Settings.SoundAlarm
                                Alarm.Shown = False
                                Alarm.Details = ""
                                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl") Then
                                    Alarm.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl")
                                End If

                                Alarm.Attachment = ""
                                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl") Then
                                    Alarm.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl")
                                End If

                                AlarmList.Add(Alarm)
                            End If
                        End If

                    Case "سالانه"

                        If BetweenDate(FromDate, FromDateNewJalali, ToDate) Then
                            ' Yearly tasks compare a 'month/day' key built from unpadded numbers:
                            ' month 1, day 5 gives '1/5'. RepeatMonthDay must be stored in that
                            ' same unpadded form, since '01/05' would not match.
                            If FromDateNewJalali.Month_.ToString & "/" & FromDateNewJalali.Day_.ToString = ThisMonthEventList(i).RepeatMonthDay Then
                                'must show
                                Alarm.Azan = False
                                Alarm.Title = ThisMonthEventList(i).Title
                                Alarm.Time = ThisMonthEventList(i).RepeatTime
                                Alarm.SoundPath = My.Settings.SoundAlarm
                                Alarm.Shown = False
                                Alarm.Details = ""
                                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl") Then
                                    Alarm.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & ".jcl")
                                End If

                                Alarm.Attachment = ""
                                If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl") Then
                                    Alarm.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & ThisMonthEventList(i).Key & "-attachment.jcl")
                                End If

                                AlarmList.Add(Alarm)
                            End If
                        End If

                End Select

            End If

        Next i

    End Sub


    '================================================================================================================================================================
    '--------------------------------------------------------------------------- Save Windows Location  ---------------------------------------------------------
    Public Sub SaveWindowsLocation()
        If Not blnShowDeskCal Then Exit Sub

        ' Switching the position mode to CustomAny makes the next SetPanelsOnDesktop restore each
        ' panel from the coordinates saved here instead of recomputing a corner layout. Only shown
        ' panels record their location; the others keep their earlier saved values.
        My.Settings.DeskCalPosition = "CustomAny"

        If blnDatePanelShown Then
            My.Settings.DeskCalDateFormY = frmDate.Top
            My.Settings.DeskCalDateFormX = frmDate.Left
        End If
        If blnMemoPanelShown Then
            My.Settings.DeskCalMemoFormY = frmMemo.Top
            My.Settings.DeskCalMemoFormX = frmMemo.Left
        End If

        If blnOughatPanelShown Then
            My.Settings.DeskCalOughatFormY = frmOughat.Top
            My.Settings.DeskCalOughatFormX = frmOughat.Left
        End If
        If blnTaskPanelShown Then
            My.Settings.DeskCalTaskFormY = Me.Top
            My.Settings.DeskCalTaskFormX = Me.Left
        End If

    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- SEtWindowsPosition -------------------------------------------------------------

    Public Sub SetWindowsPosition(ByVal StartTop As Integer, ByVal StartLeft As Integer, Optional ByVal ArrangeMode As String = "AnyLocation")
        Dim PosX, PosY As Integer
        If Not blnShowDeskCal Then Exit Sub
        ' ToButtom stacks the shown panels downward from StartTop in the order date, Oughat, memo,
        ' task, all at StartLeft; ToRight lines them up rightward from StartLeft at StartTop in
        ' the same order. Any other mode ignores both start values and uses each panel's saved
        ' coordinates.
        Select Case ArrangeMode
            Case "ToButtom"
                PosY = StartTop

                If blnDatePanelShown Then
                    frmDate.Top = PosY
                    frmDate.Left = StartLeft
                    PosY = PosY + frmDate.Height
                End If

                If blnOughatPanelShown Then
                    ' A margin is added only once some panel has already been placed, which shows
                    ' as PosY having moved from StartTop. With StartTop 10, a date panel 100 high
                    ' and a margin of 5, the Oughat panel goes to 115, and the next panel to 115
                    ' plus the Oughat height plus 5.
                    If PosY <> StartTop Then PosY = PosY + My.Settings.DeskCalMargin
                    frmOughat.Top = PosY
                    frmOughat.Left = StartLeft
                    PosY = PosY + frmOughat.Height
                End If


                If blnMemoPanelShown Then


                    If PosY <> StartTop Then PosY = PosY + My.Settings.DeskCalMargin
                    frmMemo.Top = PosY
                    frmMemo.Left = StartLeft
                    PosY = PosY + frmMemo.Height
                End If

                If blnTaskPanelShown Then
                    If PosY <> StartTop Then PosY = PosY + My.Settings.DeskCalMargin
                    Me.Top = PosY
                    Me.Left = StartLeft
                    PosY = PosY + Me.Height
                End If

            Case "ToRight"

                PosX = StartLeft

                If blnDatePanelShown Then
                    frmDate.Top = StartTop
                    frmDate.Left = PosX
                    PosX = PosX + frmDate.Width
                End If

                If blnOughatPanelShown Then
                    ' Same spacing rule across: the margin goes in only after something has
                    ' already been placed, so the first shown panel sits exactly at StartLeft.
                    If PosX <> StartLeft Then PosX = PosX + My.Settings.DeskCalMargin
                    frmOughat.Top = StartTop
                    frmOughat.Left = PosX
                    PosX = PosX + frmOughat.Width
                End If


                If blnMemoPanelShown Then
                    If PosX <> StartLeft Then PosX = PosX + My.Settings.DeskCalMargin
                    frmMemo.Top = StartTop
                    frmMemo.Left = PosX
                    PosX = PosX + frmMemo.Width
                End If

                If blnTaskPanelShown Then
                    If PosX <> StartLeft Then PosX = PosX + My.Settings.DeskCalMargin
                    Me.Top = StartTop
                    Me.Left = PosX
                    PosX = PosX + Me.Width
                End If

            ' Reached for AnyLocation and for any mode not named above, including the CustomAny
            ' path from SetPanelsOnDesktop.
            Case Else

                If blnDatePanelShown Then
                    frmDate.Top = My.Settings.DeskCalDateFormY
                    frmDate.Left = My.Settings.DeskCalDateFormX
                End If
                If blnOughatPanelShown Then
                    frmOughat.Top = My.Settings.DeskCalOughatFormY
                    frmOughat.Left = My.Settings.DeskCalOughatFormX
                End If
                If blnMemoPanelShown Then
                    frmMemo.Top = My.Settings.DeskCalMemoFormY
                    frmMemo.Left = My.Settings.DeskCalMemoFormX
                End If
                If blnTaskPanelShown Then
                    Me.Top = My.Settings.DeskCalTaskFormY
                    Me.Left = My.Settings.DeskCalTaskFormX
                End If
        End Select
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- SetPanelsOnDesktop --------------------------------------------------------------

    Public Sub SetPanelsOnDesktop()
        If Not blnShowDeskCal Then Exit Sub

        Dim workArea As New Rectangle
        ' Screen.WorkingArea is the primary screen minus the taskbar, so the corner layouts stay
        ' clear of it.
        workArea = My.Computer.Screen.WorkingArea

        Select Case My.Settings.DeskCalPosition
            Case "TopRight"
                ' The column's left edge is 180 plus the margin in from the right edge, matching
                ' the width ForTaskPanel gives this form; with a work area ending at 1920 and a
                ' margin of 10 the column starts at x = 1730.
                Dim StartLeft As Integer = workArea.Right - 180 - My.Settings.DeskCalMargin
                Dim StartTop As Integer = workArea.Top + My.Settings.DeskCalMargin
                SetWindowsPosition(StartTop, StartLeft, "ToButtom")

            Case "TopLeft"

                Dim StartLeft As Integer = workArea.Left + My.Settings.DeskCalMargin
                Dim StartTop As Integer = workArea.Top + My.Settings.DeskCalMargin
                SetWindowsPosition(StartTop, StartLeft, "ToButtom")

            Case "ButtomLeft"
                ' Bottom layouts first add up the heights of the shown panels with one margin
                ' between neighbours, then start that far above the work-area bottom. With a
                ' bottom of 1040, a total of 400 and a margin of 10, StartTop = 1040 - 400 - 10 +
                ' 2 = 632.
                Dim TotalHeight As Integer = 0

                If blnDatePanelShown Then
                    TotalHeight = TotalHeight + frmDate.Height
                End If

                If blnMemoPanelShown Then
                    If TotalHeight <> 0 Then TotalHeight = TotalHeight + My.Settings.DeskCalMargin
                    TotalHeight = TotalHeight + frmMemo.Height
                End If

                If blnOughatPanelShown Then
                    If TotalHeight <> 0 Then TotalHeight = TotalHeight + My.Settings.DeskCalMargin
                    TotalHeight = TotalHeight + frmOughat.Height
                End If

                If blnTaskPanelShown Then
                    If TotalHeight <> 0 Then TotalHeight = TotalHeight + My.Settings.DeskCalMargin
                    TotalHeight = TotalHeight + Me.Height
                End If

                Dim StartLeft As Integer = workArea.Left + My.Settings.DeskCalMargin
                Dim StartTop As Integer = workArea.Bottom - TotalHeight - My.Settings.DeskCalMargin + 2
                SetWindowsPosition(StartTop, StartLeft, "ToButtom")
            Case "ButtomRight"
                Dim TotalHeight As Integer = 0

                If blnDatePanelShown Then
                    TotalHeight = TotalHeight + frmDate.Height
                End If

                If blnMemoPanelShown Then
                    If TotalHeight <> 0 Then TotalHeight = TotalHeight + My.Settings.DeskCalMargin
                    TotalHeight = TotalHeight + frmMemo.Height
                End If

                If blnOughatPanelShown Then
                    If TotalHeight <> 0 Then TotalHeight = TotalHeight + My.Settings.DeskCalMargin
                    TotalHeight = TotalHeight + frmOughat.Height
                End If

                If blnTaskPanelShown Then
                    If TotalHeight <> 0 Then TotalHeight = TotalHeight + My.Settings.DeskCalMargin
                    TotalHeight = TotalHeight + Me.Height
                End If

                Dim StartLeft As Integer = workArea.Right - 180 - My.Settings.DeskCalMargin
                Dim StartTop As Integer = workArea.Bottom - TotalHeight - My.Settings.DeskCalMargin + 2
                SetWindowsPosition(StartTop, StartLeft, "ToButtom")

            ' Custom replays the origin and arrange mode saved by the arrange menu handler, so the
            ' panels stack from the point where the user last arranged them.
            Case "Custom"
                Dim StartLeft As Integer = My.Settings.DeskCalFormX
                Dim StartTop As Integer = My.Settings.DeskCalFormY
                SetWindowsPosition(StartTop, StartLeft, My.Settings.DeskCalArrangeMode)

            ' CustomAny passes zeros because the AnyLocation branch uses each panel's own saved
            ' coordinates. Any DeskCalPosition value not listed leaves the panels where they are.
            Case "CustomAny"
                SetWindowsPosition(0, 0, "AnyLocation")


        End Select

    End Sub


    '================================================================================================================================================================
    '--------------------------------------------------------------------------- MakeNotifyIcon -----------------------------------------------------------------

    Private Sub MakeNotifyIcon()
        Dim DayNumber As Short = 1
        Dim TodayRecord As ShamsiDate.JalaliDate = ShamsiDate.To_Hejri(Date.Today)

        Dim HijriToday As HijriRecord = CalcHijriDate(Date.Today, "SetBySetting")

        ' SysTrayIcon picks which calendar's day number the tray icon shows; an unrecognised
        ' setting gives 0, which selects the form's own icon.
        Select Case My.Settings.SysTrayIcon
            Case "Jalali"
                DayNumber = TodayRecord.Day_
            Case "Hijri"
                DayNumber = HijriToday.Day
            Case "Greg"
                DayNumber = Date.Today.Day
            Case Else
                DayNumber = 0
        End Select

        ' The tooltip starts with the Jalali date in format 3; the optional Hijri and Gregorian
        ' lines follow, each on its own line and starting with ChrW(8235) before its text.
        Me.TrayNotify.Text = FormatHejri(TodayRecord, 3)

        If My.Settings.SysTrayShowHijri Then
            With Me.TrayNotify
                .Text = .Text & vbCrLf & _
                          ChrW(8235) & HijriToday.Day.ToString & " " & Hijri_MonthsName(HijriToday.Month) & " " & HijriToday.Year
            End With

        End If


        If My.Settings.SysTrayShowGreg Then
            With Me.TrayNotify
                .Text = .Text & vbCrLf & _
                          ChrW(8235) & Date.Today.Day.ToString & " " & Greg_MonthName(Date.Today.Month) & " " & Date.Today.Year
            End With

        End If

        ' Days 1 to 31 map to the matching numbered icon resources and 0 to the form icon; any
        ' other value leaves the previous tray icon in place.
        Select Case DayNumber
            Case 0
                TrayNotify.Icon = Me.Icon
            Case 1
                TrayNotify.Icon = My.Resources._1
            Case 2
                TrayNotify.Icon = My.Resources._2
            Case 3
                TrayNotify.Icon = My.Resources._3
            Case 4
                TrayNotify.Icon = My.Resources._4
            Case 5
                TrayNotify.Icon = My.Resources._5
            Case 6
                TrayNotify.Icon = My.Resources._6
            Case 7
                TrayNotify.Icon = My.Resources._7
            Case 8
                TrayNotify.Icon = My.Resources._8
            Case 9
                TrayNotify.Icon = My.Resources._9
            Case 10
                TrayNotify.Icon = My.Resources._10
            Case 11
                TrayNotify.Icon = My.Resources._11
            Case 12
                TrayNotify.Icon = My.Resources._12
            Case 13
                TrayNotify.Icon = My.Resources._13
            Case 14
                TrayNotify.Icon = My.Resources._14
            Case 15
                TrayNotify.Icon = My.Resources._15
            Case 16
                TrayNotify.Icon = My.Resources._16
            Case 17
                TrayNotify.Icon = My.Resources._17
            Case 18
                TrayNotify.Icon = My.Resources._18
            Case 19
                TrayNotify.Icon = My.Resources._19
            Case 20
                TrayNotify.Icon = My.Resources._20
            Case 21
                TrayNotify.Icon = My.Resources._21
            Case 22
                TrayNotify.Icon = My.Resources._22
            Case 23
                TrayNotify.Icon = My.Resources._23
            Case 24
                TrayNotify.Icon = My.Resources._24
            Case 25
                TrayNotify.Icon = My.Resources._25
            Case 26
                TrayNotify.Icon = My.Resources._26
            Case 27
                TrayNotify.Icon = My.Resources._27
            Case 28
                TrayNotify.Icon = My.Resources._28
            Case 29
                TrayNotify.Icon = My.Resources._29
            Case 30
                TrayNotify.Icon = My.Resources._30
            Case 31
                TrayNotify.Icon = My.Resources._31
        End Select

        ' Each copy item shows today's Jalali date in one of formats 0 to 14. The shared click
        ' handler copies the item's Text, so whatever a menu item shows is exactly what reaches
        ' the clipboard.
        Me.TrayStripMenuCopyDate1.Text = FormatHejri(TodayRecord, 0)
        Me.TrayStripMenuCopyDate2.Text = FormatHejri(TodayRecord, 1)
        Me.TrayStripMenuCopyDate3.Text = FormatHejri(TodayRecord, 2)
        Me.TrayStripMenuCopyDate4.Text = FormatHejri(TodayRecord, 3)
        Me.TrayStripMenuCopyDate5.Text = FormatHejri(TodayRecord, 4)
        Me.TrayStripMenuCopyDate6.Text = FormatHejri(TodayRecord, 5)
        Me.TrayStripMenuCopyDate7.Text = FormatHejri(TodayRecord, 6)
        Me.TrayStripMenuCopyDate8.Text = FormatHejri(TodayRecord, 7)
        Me.TrayStripMenuCopyDate9.Text = FormatHejri(TodayRecord, 8)
        Me.TrayStripMenuCopyDate10.Text = FormatHejri(TodayRecord, 9)
        Me.TrayStripMenuCopyDate11.Text = FormatHejri(TodayRecord, 10)
        Me.TrayStripMenuCopyDate12.Text = FormatHejri(TodayRecord, 11)
        Me.TrayStripMenuCopyDate13.Text = FormatHejri(TodayRecord, 12)
        Me.TrayStripMenuCopyDate14.Text = FormatHejri(TodayRecord, 13)
        Me.TrayStripMenuCopyDate15.Text = FormatHejri(TodayRecord, 14)


    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- ForDatePanel -------------------------------------------------------------------

    Private Sub ForDatePanel()
        ' With the desktop calendar off the form is closed but blnDatePanelShown is left as it
        ' was; the layout, skin and opacity routines check blnShowDeskCal first, so the stale flag
        ' is never consulted.
        If Not blnShowDeskCal Then
            frmDate.Close()
            Exit Sub
        End If

        ' The date panel carries both the date and the event list, so it is shown if either is
        ' enabled. The flag is set before Show and MakeDateWindow so that the layout step which
        ' follows in MakeDesktopCal counts this panel.
        If My.Settings.DeskCalShowDate Or My.Settings.DeskCalShowEvent Then
            blnDatePanelShown = True
            frmDate.Show()
            frmDate.MakeDateWindow()
        Else
            frmDate.Close()
            blnDatePanelShown = False
        End If
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- ForMemoPanel -------------------------------------------------------------------

    Private Sub ForMemoPanel()
        If Not blnShowDeskCal Then
            frmMemo.Close()
            Exit Sub
        End If

        ' Same pattern as the date panel: set the flag, show the form, then build its contents;
        ' when memos are off the form is closed and the flag cleared.
        If My.Settings.DeskcalShowMemo Then
            blnMemoPanelShown = True
            frmMemo.Show()
            frmMemo.MakeMemoWindow()
        Else
            frmMemo.Close()
            blnMemoPanelShown = False
        End If
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- ForOughatPanel -----------------------------------------------------------------

    Private Sub ForOughatPanel()
        If Not blnShowDeskCal Then
            frmOughat.Close()
            Exit Sub
        End If
        ' Same pattern for the Oughat panel, driven by DeskCalShowOughat.
        If My.Settings.DeskCalShowOughat Then
            blnOughatPanelShown = True
            frmOughat.Show()
            frmOughat.MakeOughatWindow()
        Else
            frmOughat.Close()
            blnOughatPanelShown = False
        End If
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- ForTaskPanel -------------------------------------------------------------------

    Private Sub ForTaskPanel()
        ' This form is the task panel itself, and Me.Close is what the Exit menu uses, so here the
        ' panel is only hidden.
        If Not blnShowDeskCal Then
            Me.Visible = False
            Exit Sub
        End If

        ' The tree stays hidden while it is rebuilt and becomes visible again only if the rebuild
        ' produced nodes.
        trvTask.Visible = False

        ' An enabled task panel with no tasks for today stays hidden and unflagged, so the layout
        ' leaves no gap for it; the skin is applied only when the panel actually appears.
        If My.Settings.DeskCalShowTask Then

            'load tasks and set height
            MakeTask()
            'show tasks if there is any task
            If trvTask.Nodes.Count > 0 Then
                trvTask.Visible = True
                Me.Visible = True
                blnTaskPanelShown = True
                SetSkin()
            Else
                trvTask.Visible = False
                Me.Visible = False
                blnTaskPanelShown = False
            End If
        Else
            Me.Visible = False
            blnTaskPanelShown = False
        End If

        ' Height is recomputed from the three panels every time, and the fixed width of 180
        ' matches the offset SetPanelsOnDesktop uses for right-hand layouts.
        Me.Height = panelHeader.Height + panelFooter.Height + panelBody.Height
        Me.Width = 180
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- MakeDesktopCal -----------------------------------------------------------------

    Private Sub MakeDesktopCal()
        ' An opacity outside 50 to 100 is reset to 80 before any panel reads it.
        If My.Settings.DeskCalOpacity < 50 Or My.Settings.DeskCalOpacity > 100 Then My.Settings.DeskCalOpacity = 80
        ' Order matters: each For*Panel call sets its shown flag and builds its form, and
        ' SetPanelsOnDesktop then reads those flags and heights to place the panels.
        MakeNotifyIcon()
        ForDatePanel()
        ForMemoPanel()
        ForOughatPanel()
        ForTaskPanel()
        SetPanelsOnDesktop()
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- MakeTask -----------------------------------------------------------------------

    Private Sub MakeTask()
        ' Builds today's task tree with the same date rules as AddAlarm, but from every task, not
        ' only those with an enabled alarm, and then sizes the tree to its visible rows.
        Dim arr() As String
        Dim lblCategory As String = ""
        Dim ToDate As ShamsiDate.JalaliDate
        Dim FromDate As ShamsiDate.JalaliDate

        Dim ThisMonthEventList As New Collection

        LoadTaskList(ThisMonthEventList)

        Dim TodayRecord As ShamsiDate.JalaliDate = ShamsiDate.To_Hejri(System.DateTime.Today)
        ' The tree is emptied and set to zero height so that, after the rebuild, only
        ' SetTaskTreeHeight decides its size.
        trvTask.Nodes.Clear()
        trvTask.Height = 0

        For i As Integer = 1 To ThisMonthEventList.Count
            arr = Split(ThisMonthEventList(i).StartDate, "/")
            FromDate.Year_ = CInt(arr(0))
            FromDate.Month_ = CInt(arr(1))
            FromDate.Day_ = CInt(arr(2))
            If ThisMonthEventList(i).EndDate = "-" Then
                ToDate.Year_ = 2000
                ToDate.Month_ = 12
                ToDate.Day_ = 29
            Else
                arr = Split(ThisMonthEventList(i).EndDate, "/")
                ToDate.Year_ = CInt(arr(0))
                ToDate.Month_ = CInt(arr(1))
                ToDate.Day_ = CInt(arr(2))
            End If

            ' Priority text maps to image indexes: the first literal gives 0, the second 1, the
            ' third and anything unrecognised 2. Index 3 is kept for category nodes.
            Dim periorityCode As Integer
            Select Case DirectCast(ThisMonthEventList(i), TaskRecord).Periority
                Case "بالا"
                    periorityCode = 0
                Case "پایین"
                    periorityCode = 1
                Case "متوسط"
                    periorityCode = 2
                Case Else
                    periorityCode = 2
            End Select

            Dim Title As String = ""
            ' With category display turned off the category is blanked, so every task is added at
            ' root level.
            lblCategory = DirectCast(ThisMonthEventList(i), TaskRecord).Category
            If My.Settings.DeskCalShowTaskCategory = False Then
                lblCategory = ""
            End If

            Select Case ThisMonthEventList(i).Repeatmode
                'value may be selected from "یکبار","روزانه","هفتگی","ماهانه","سالانه"
                Case "یکبار"
                    ' One-time tasks again use the start date as both bounds.
                    ToDate.Year_ = FromDate.Year_
                    ToDate.Month_ = FromDate.Month_
                    ToDate.Day_ = FromDate.Day_
                    If BetweenDate(FromDate, TodayRecord, ToDate) Then
                        Title = ThisMonthEventList(i).RepeatTime.ToString
                        Title = Title & " " & ThisMonthEventList(i).Title.ToString
                        ' With a category, one root node keyed and labelled by the category name
                        ' is created, tagged 'Cat-' plus the name so a double-click can tell it
                        ' apart from a task. Each task goes under it keyed by its Key, labelled
                        ' 'RepeatTime Title', tagged with the Key and shown with its priority
                        ' image.
                        If lblCategory <> "" Then
                            If (Not trvTask.Nodes.ContainsKey(lblCategory)) Then
                                trvTask.Nodes.Add(lblCategory, lblCategory, 3)
                                trvTask.Nodes.Item(lblCategory).Tag = "Cat-" & lblCategory
                            End If
                            trvTask.Nodes.Item(lblCategory).Nodes.Add(DirectCast(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                            trvTask.Nodes.Item(lblCategory).Nodes.Item(DirectCast(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key

                            trvTask.Nodes.Item(lblCategory).SelectedImageIndex = 3
                        Else
                            ' Without categories, a task whose Key already exists as a root node
                            ' is skipped, so each key appears once at the root.
                            If Not trvTask.Nodes.ContainsKey(CType(ThisMonthEventList(i), TaskRecord).Key) Then
                                trvTask.Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                trvTask.Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key
                            End If
                        End If
                    End If

                Case "روزانه"
                    If BetweenDate(FromDate, TodayRecord, ToDate) Then
                        Title = ThisMonthEventList(i).RepeatTime.ToString
                        Title = Title & " " & ThisMonthEventList(i).Title.ToString
                        If lblCategory <> "" Then
                            If (Not trvTask.Nodes.ContainsKey(lblCategory)) Then
                                trvTask.Nodes.Add(lblCategory, lblCategory, 3)
                                trvTask.Nodes.Item(lblCategory).Tag = "Cat-" & lblCategory
                            End If
                            trvTask.Nodes.Item(lblCategory).Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                            trvTask.Nodes.Item(lblCategory).Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key

                            trvTask.Nodes.Item(lblCategory).SelectedImageIndex = 3
                        Else
                            If Not trvTask.Nodes.ContainsKey(CType(ThisMonthEventList(i), TaskRecord).Key) Then
                                trvTask.Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                trvTask.Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key
                            End If
                        End If
                    End If

                Case "هفتگی"

                    If BetweenDate(FromDate, TodayRecord, ToDate) Then
                        ' Same weekday-name test as the weekly branch of AddAlarm.
                        If Days_Name(TodayRecord.Weekday_) = ThisMonthEventList(i).RepeatWeekDay Then

                            Title = ThisMonthEventList(i).RepeatTime.ToString
                            Title = Title & " " & ThisMonthEventList(i).Title.ToString
                            If lblCategory <> "" Then
                                If (Not trvTask.Nodes.ContainsKey(lblCategory)) Then
                                    trvTask.Nodes.Add(lblCategory, lblCategory, 3)
                                    trvTask.Nodes.Item(lblCategory).Tag = "Cat-" & lblCategory
                                End If
                                trvTask.Nodes.Item(lblCategory).Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                trvTask.Nodes.Item(lblCategory).Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key

                                trvTask.Nodes.Item(lblCategory).SelectedImageIndex = 3
                            Else
                                If Not trvTask.Nodes.ContainsKey(CType(ThisMonthEventList(i), TaskRecord).Key) Then
                                    trvTask.Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                    trvTask.Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key
                                End If
                            End If
                        End If
                    End If

                Case "ماهانه"

                    If BetweenDate(FromDate, TodayRecord, ToDate) Then
                        ' Same numeric day-of-month test as the monthly branch of AddAlarm.
                        If TodayRecord.Day_ = CInt(ThisMonthEventList(i).RepeatMonthDay) Then

                            Title = ThisMonthEventList(i).RepeatTime.ToString
                            Title = Title & " " & ThisMonthEventList(i).Title.ToString
                            If lblCategory <> "" Then
                                If (Not trvTask.Nodes.ContainsKey(lblCategory)) Then
                                    trvTask.Nodes.Add(lblCategory, lblCategory, 3)
                                    trvTask.Nodes.Item(lblCategory).Tag = "Cat-" & lblCategory
                                End If
                                trvTask.Nodes.Item(lblCategory).Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                trvTask.Nodes.Item(lblCategory).Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key

                                trvTask.Nodes.Item(lblCategory).SelectedImageIndex = 3
                            Else
                                If Not trvTask.Nodes.ContainsKey(CType(ThisMonthEventList(i), TaskRecord).Key) Then
                                    trvTask.Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                    trvTask.Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key
                                End If
                            End If
                        End If
                    End If

                Case "سالانه"

                    If BetweenDate(FromDate, TodayRecord, ToDate) Then
                        ' Same unpadded 'month/day' key as the yearly branch of AddAlarm.
                        If TodayRecord.Month_.ToString & "/" & TodayRecord.Day_.ToString = ThisMonthEventList(i).RepeatMonthDay Then

                            Title = ThisMonthEventList(i).RepeatTime.ToString
                            Title = Title & " " & ThisMonthEventList(i).Title.ToString
                            If lblCategory <> "" Then
                                If (Not trvTask.Nodes.ContainsKey(lblCategory)) Then
                                    trvTask.Nodes.Add(lblCategory, lblCategory, 3)
                                    trvTask.Nodes.Item(lblCategory).Tag = "Cat-" & lblCategory
                                End If
                                trvTask.Nodes.Item(lblCategory).Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                trvTask.Nodes.Item(lblCategory).Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key

                                trvTask.Nodes.Item(lblCategory).SelectedImageIndex = 3
                            Else
                                If Not trvTask.Nodes.ContainsKey(CType(ThisMonthEventList(i), TaskRecord).Key) Then
                                    trvTask.Nodes.Add(CType(ThisMonthEventList(i), TaskRecord).Key, Title, periorityCode, periorityCode)
                                    trvTask.Nodes.Item(CType(ThisMonthEventList(i), TaskRecord).Key).Tag = DirectCast(ThisMonthEventList(i), TaskRecord).Key
                                End If
                            End If
                        End If
                    End If

            End Select
        Next i
        ' Sort orders nodes by their text, so tasks sort by their leading RepeatTime as text:
        ' '10:00' comes before '9:00' unless times are zero-padded. Categories sort by name.
        trvTask.Sort()
        SetTaskTreeHeight()
    End Sub

    ''' <summary>
    ''' Counts rows as root nodes plus the children of each expanded root, at 16 pixels per row,
    ''' capped at 300 with scrolling on. Three categories with one expanded holding five tasks give
    ''' 8 rows, 128 pixels; 20 rows would give 320, so 300 is used. Only one level of children is
    ''' counted.
    ''' </summary>
    Private Sub SetTaskTreeHeight()
        Dim treeHeight As Integer = 0
        For Each node As TreeNode In trvTask.Nodes
            treeHeight += 1
            If node.IsExpanded Then
                treeHeight += node.Nodes.Count
            End If
        Next
        treeHeight = treeHeight * 16
        If treeHeight > 300 Then
            treeHeight = 300
            trvTask.Scrollable = True
        Else
            trvTask.Scrollable = False
        End If
        trvTask.Height = treeHeight
    End Sub


    '================================================================================================================================================================
    '--------------------------------------------------------------------------- ShowAlarm ----------------------------------------------------------------------

    Private Sub ShowAlarm()
        ' The form is shown, given the attachments collected this tick and told to display the new
        ' alarms; the buffer is then emptied so the next batch starts fresh, and the sound plays
        ' last.
        With frmAlarm
            .Show()
            .AttachmentList = attachmentList
            .ShowNewAlarm()
            attachmentList = ""
            .PlayAlarmSound()
        End With
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- AddToNowAlarmList --------------------------------------------------------------

    Private Sub AddToNowAlarmList(ByVal alarmIndex As Integer)
        ' Copies the alarm into the shared nowAlarmList and appends its attachment after a line
        ' break. The caller removes the item from AlarmList only after this call, so alarmIndex
        ' still points at it here.
        nowAlarmList.Add(AlarmList.Item(alarmIndex))
        attachmentList = attachmentList & vbCrLf & CType(AlarmList.Item(alarmIndex), AlarmRecord).Attachment
    End Sub

    '================================================================================================================================================================
    '--------------------------------------------------------------------------- LoadSettings -------------------------------------------------------------------

    Private Sub LoadSettings()
        Dim FileName As String
        ' Reload discards unsaved in-memory changes and reads the stored settings, which are then
        ' copied into the shared currentSkin that SetSkin reads.
        My.Settings.Reload()

        currentSkin.BodyBackColor = My.Settings.SkinBodyBackColor
        currentSkin.BodyFontColor = My.Settings.SkinBodyFontColor
        currentSkin.BodyImageLayout = My.Settings.SkinBodyImageLayout
        currentSkin.EnName = My.Settings.SkinEnName
        currentSkin.FooterBackColor = My.Settings.SkinFooterBackColor
        currentSkin.FooterImageLayout = My.Settings.SkinFooterImageLayout
        currentSkin.hasBodyImage = My.Settings.SkinhasBodyImage
        currentSkin.hasFooterImage = My.Settings.SkinhasFooterImage
        currentSkin.hasTitleImage = My.Settings.SkinhasTitleImage
        currentSkin.TiTleBackColor = My.Settings.SkinTitleBackColor
        currentSkin.TitleFontColor = My.Settings.SkinTitleFontColor

        currentSkin.TitleImageLayout = My.Settings.SkinTitleImageLayout
        currentSkin.Transparent = My.Settings.SkinTransparent
        currentSkin.TransparentColor = My.Settings.SkinTransparentColor

        ' The desktop calendar always starts shown; the tray double-click toggles it later.
        blnShowDeskCal = True

        Me.menuItemShowTaskCategory.Checked = My.Settings.DeskCalShowTaskCategory

        'set default sound if is empty
        If My.Settings.SoundAzan = "" Then
            ' An empty sound setting is filled from the sounds folder only if the default file
            ' exists there; otherwise it stays empty.
            FileName = GetMeSoundFolder() & "azan.wav"
            If My.Computer.FileSystem.FileExists(FileName) Then My.Settings.SoundAzan = FileName
        End If

        If My.Settings.SoundAlarm = "" Then
            FileName = GetMeSoundFolder() & "alarm.wav"
            If My.Computer.FileSystem.FileExists(FileName) Then My.Settings.SoundAlarm = FileName
        End If

        'Skin creator
        Dim FullFileName As String = My.Application.Info.DirectoryPath
        ' The application folder may or may not end with a backslash, so one is added only when
        ' missing. Each tool's menu item is visible only when its file exists; the click handlers
        ' check again before starting it.
        If Strings.Right(FullFileName, 1) = "\" Then
            FullFileName = FullFileName & "Skin Creator\JalaliCalendarSkinCreator.exe"
        Else
            FullFileName = FullFileName & "\Skin Creator\JalaliCalendarSkinCreator.exe"
        End If
        If My.Computer.FileSystem.FileExists(FullFileName) Then
            TrayStripMenuSkinCreator.Visible = True
        Else
            TrayStripMenuSkinCreator.Visible = False
        End If

        'Event editor
        FullFileName = My.Application.Info.DirectoryPath
        If Strings.Right(FullFileName, 1) = "\" Then
            FullFileName = FullFileName & "EditEvents.exe"
        Else
            FullFileName = FullFileName & "\EditEvents.exe"
        End If
        If My.Computer.FileSystem.FileExists(FullFileName) Then
            TrayStripMenuEventsEditor.Visible = True
        Else
            TrayStripMenuEventsEditor.Visible = False
        End If

        'Help
        FullFileName = My.Application.Info.DirectoryPath
        If Strings.Right(FullFileName, 1) = "\" Then
            FullFileName = FullFileName & "Help\index.htm"
        Else
            FullFileName = FullFileName & "\Help\index.htm"
        End If
        If My.Computer.FileSystem.FileExists(FullFileName) Then
            TrayStripMenuHelp.Visible = True
        Else
            TrayStripMenuHelp.Visible = False
        End If

    End Sub

    Private Sub TrayStripMenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuExit.Click
        ' Closing this form is how the program exits; FormClosing saves settings before it goes.
        Me.Close()
    End Sub

    Private Sub TrayStripMenuShowCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuShowCalendar.Click
        ' The calendar window is restored from minimised before it is shown.
        frmCalendar.WindowState = FormWindowState.Normal
        frmCalendar.Show()
    End Sub

    Private Sub TrayStripMenuShowAllMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuShowAllMemo.Click
        ' Today's Jalali date, kept current by the timer, is handed to the memories form before it
        ' opens on the all-memos view.
        frmMemories.NewMemoDay = CurrentJalaliDate.Day_
        frmMemories.NewMemoMonth = CurrentJalaliDate.Month_
        frmMemories.NewMemoYear = CurrentJalaliDate.Year_
        frmMemories.Show()
        frmMemories.GotoShowAllMemoPanel()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings changed anywhere during the session are saved here, then AddOrRemoveStartUp
        ' runs.
        My.Settings.Save()
        AddOrRemoveStartUp()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load only reads settings, records today in both calendars, loads the month's events and
        ' builds the tray icon; alarms and desktop panels wait for the first timer tick.
        LoadSettings()
        OldDate = Date.Today
        OldJalaliDate = ShamsiDate.To_Hejri(OldDate) ' Change To JalaliDate
        CurrentDate = Date.Today
        CurrentJalaliDate = OldJalaliDate
        LoadMonthEventList(EventsData, Date.Today)
        MakeNotifyIcon()
    End Sub


    Private Sub TimerDate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDate.Tick
        Dim TodayHejri As ShamsiDate.JalaliDate
        ' A new day triggers a full refresh in this order: reload events if the Jalali month or
        ' year changed, update the shared current dates, rebuild alarms and panels, then remember
        ' the day so this block runs once per day.
        If OldDate <> Date.Today Then
            TodayHejri = ShamsiDate.To_Hejri(Date.Today)
            If OldJalaliDate.Month_ <> TodayHejri.Month_ Or OldJalaliDate.Year_ <> TodayHejri.Year_ Then
                LoadMonthEventList(EventsData, Date.Today)
            End If
            CurrentDate = Date.Today
            CurrentJalaliDate = ShamsiDate.To_Hejri(Date.Today)
            AddAlarm()
            MakeDesktopCal()
            OldDate = Date.Today
            OldJalaliDate = CurrentJalaliDate
        End If

        ' The first tick builds alarms and panels; if it also saw a new day both run twice, which
        ' leaves one copy of each because AddAlarm clears first.
        If FirstShowDeskCal Then
            AddAlarm()
            MakeDesktopCal()
            FirstShowDeskCal = False
        End If

        ' A match needs the same hour and minute and a tick within seconds 0 to 6 of that minute,
        ' so an alarm whose minute passes with no tick in that window does not fire. A matched
        ' alarm moves to nowAlarmList and is removed, which shifts later items down, so itIndex
        ' stays put.
        hasAlarm = False
        itIndex = 1
        Do While itIndex <= AlarmList.Count
            If AlarmList.Item(itIndex).Time.Hour = Date.Now.Hour And _
                AlarmList.Item(itIndex).Time.Minute = Date.Now.Minute And _
                Date.Now.Second <= 6 Then
                'now remove the old alarm time
                AddToNowAlarmList(itIndex)
                hasAlarm = True
                AlarmList.Remove(itIndex)
            Else
                itIndex = itIndex + 1
            End If
        Loop

        ' All alarms matched on one tick share a single alarm window.
        If hasAlarm Then
            ShowAlarm()
        End If

    End Sub

    Private Sub ToolStripMenuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuOptions.Click
        frmOptions.Show()
    End Sub

    Private Sub TrayStripMenuCopyDateN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuCopyDate1.Click, _
                                                                                                         TrayStripMenuCopyDate2.Click, _
                                                                                                         TrayStripMenuCopyDate3.Click, _
                                                                                                         TrayStripMenuCopyDate4.Click, _
                                                                                                         TrayStripMenuCopyDate5.Click, _
                                                                                                         TrayStripMenuCopyDate6.Click, _
                                                                                                         TrayStripMenuCopyDate7.Click, _
                                                                                                         TrayStripMenuCopyDate8.Click, _
                                                                                                         TrayStripMenuCopyDate9.Click, _
                                                                                                         TrayStripMenuCopyDate10.Click, _
                                                                                                         TrayStripMenuCopyDate11.Click, _
                                                                                                         TrayStripMenuCopyDate12.Click, _
                                                                                                         TrayStripMenuCopyDate13.Click, _
                                                                                                         TrayStripMenuCopyDate14.Click, _
                                                                                                         TrayStripMenuCopyDate15.Click

        '' move date to clipboard as text
        Dim aStr As String
        ' The menu item's own label is copied, so changing a label changes what reaches the
        ' clipboard.
        aStr = CType(sender, ToolStripMenuItem).Text
        My.Computer.Clipboard.SetText(aStr)

    End Sub

    Private Sub TrayStripMenuEventsEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuEventsEditor.Click

        Dim FileName As String = My.Application.Info.DirectoryPath
        If Strings.Right(FileName, 1) = "\" Then
            FileName = FileName & "EditEvents.exe"
        Else
            FileName = FileName & "\EditEvents.exe"
        End If
        If My.Computer.FileSystem.FileExists(FileName) Then
            ' Shell starts the editor with normal focus; a missing file gets a right-to-left
            ' message box instead.
            Shell(FileName, AppWinStyle.NormalFocus)
        Else
            MsgBox("برنامه ویرایشگر رویدادها وجود ندارد.", CType(MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, MsgBoxStyle))
        End If

    End Sub

    Private Sub ToolStripMenuTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuTask.Click
        frmTask.Show()
    End Sub

    Private Sub TrayStripMenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuAbout.Click
        frmAbout.Show()
    End Sub

    Private Sub TrayNotify_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrayNotify.MouseDoubleClick
        ' A left double-click toggles the desktop calendar only when DeskCalShowForm allows it;
        ' MakeDesktopCal then shows or closes every panel to match.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If My.Settings.DeskCalShowForm Then
                blnShowDeskCal = Not blnShowDeskCal
                MakeDesktopCal()
            End If
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the control under the mouse, and that control moves with the
    ''' form, so adding the difference to the form's position keeps the grab point under the cursor.
    ''' Grabbing at (20,5) and moving to (30,8) shifts the form 10 right and 3 down.
    ''' </summary>
    Private Sub lblTaskTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelHeader.MouseDown, lblTaskTitle.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            intXmove = e.X
            intYmove = e.Y
        End If
    End Sub

    Private Sub lblTaskTitle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelHeader.MouseMove, lblTaskTitle.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim X As Integer
            Dim Y As Integer
            X = e.X
            Y = e.Y
            Me.Top = Me.Top + Y - intYmove
            Me.Left = Me.Left + X - intXmove
        End If
    End Sub

    Private Sub menuArrangeWindowsToCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuArrangeWindowsToRight.Click, menuArrangeWindowsToButtom.Click
        ' The menu item's Tag must hold an arrange mode SetWindowsPosition recognises, 'ToRight'
        ' or 'ToButtom', or the saved-position branch runs. The form's current top-left becomes
        ' the saved origin in Custom mode, so SetPanelsOnDesktop repeats this arrangement later.
        Dim ArrangeMode As String = CStr(CType(sender, ToolStripMenuItem).Tag)
        My.Settings.DeskCalFormX = Me.Left
        My.Settings.DeskCalFormY = Me.Top
        My.Settings.DeskCalPosition = "Custom"
        My.Settings.DeskCalArrangeMode = ArrangeMode
        SetWindowsPosition(Me.Top, Me.Left, ArrangeMode)
    End Sub

    Private Sub menuSaveWindowsLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSaveWindowsLocation.Click
        SaveWindowsLocation()
    End Sub

    Private Sub TrayStripMenuSkinCreator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuSkinCreator.Click
        Dim FileName As String = My.Application.Info.DirectoryPath
        If Strings.Right(FileName, 1) = "\" Then
            FileName = FileName & "Skin Creator\JalaliCalendarSkinCreator.exe"
        Else
            FileName = FileName & "\Skin Creator\JalaliCalendarSkinCreator.exe"
        End If
        If My.Computer.FileSystem.FileExists(FileName) Then
            Shell(FileName, AppWinStyle.NormalFocus)
        Else
            MsgBox("برنامه پوسته ساز وجود ندارد.", CType(MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, MsgBoxStyle))
        End If

    End Sub

    Private Sub TrayStripMenuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuHelp.Click

        Dim FileName As String = My.Application.Info.DirectoryPath
        If Strings.Right(FileName, 1) = "\" Then
            FileName = FileName & "Help\index.htm"
        Else
            FileName = FileName & "\Help\index.htm"
        End If
        If My.Computer.FileSystem.FileExists(FileName) Then
            ' Process.Start on an .htm file opens it with the program associated with that file
            ' type.
            System.Diagnostics.Process.Start(FileName)
        Else
            MsgBox("فایلهای راهنمای برنامه وجود ندارند.", CType(MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, MsgBoxStyle))
        End If

    End Sub

    Dim strSelectedNode As String = ""

    Private Sub trvTask_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvTask.AfterCollapse
        ' Expanding or collapsing changes the visible row count, so the tree height is recomputed
        ' first and the form height from the panels after it.
        SetTaskTreeHeight()
        Me.Height = panelHeader.Height + panelFooter.Height + panelBody.Height
    End Sub


    Private Sub trvTask_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvTask.AfterExpand
        SetTaskTreeHeight()
        Me.Height = panelHeader.Height + panelFooter.Height + panelBody.Height
    End Sub


    Private Sub trvTask_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvTask.NodeMouseClick
        ' A single click on a node with children toggles it, which raises AfterExpand or
        ' AfterCollapse and so resizes the panel.
        If e.Node.Nodes.Count > 0 Then
            If e.Node.IsExpanded Then
                e.Node.Collapse()
            Else
                e.Node.Expand()
            End If
        End If
    End Sub

    Private Sub trvTask_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvTask.NodeMouseDoubleClick

        ' Category nodes are recognised by having children or a Tag starting with 'Cat-'; only
        ' task nodes, whose Tag is the task Key, open the task form.
        If (e.Node.Nodes.Count > 0) Or Strings.Left(CStr(e.Node.Tag), 4) = "Cat-" Then Exit Sub

        Dim taskKey As String = CStr(e.Node.Tag)
        frmTask.Show()
        frmTask.LoadATask(taskKey)

    End Sub

    Private Sub menuItemShowTaskCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShowTaskCategory.Click
        ' Checked is read as it stands when Click runs; the tree is rebuilt with or without
        ' category nodes and the form resized to fit.
        My.Settings.DeskCalShowTaskCategory = Me.menuItemShowTaskCategory.Checked
        MakeTask()
        Me.Height = panelHeader.Height + panelFooter.Height + panelBody.Height
    End Sub



End Class
