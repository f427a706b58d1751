' Fills the options form's controls from the saved application settings. Numeric settings outside
' their allowed range are replaced with defaults before they become list or numeric selections. A
' five-entry Hijri date preview list centred on today is built first, so the saved Hijri
' adjustment can be shown as an index into it. Prayer-time preferences are copied into the form's
' intDoaBeforeAzan, strSoundDoa and strSoundAzan arrays. The ChangeDeskCalOptions and
' ChangeIconOptions flags are set to False only after the controls have been filled.
Imports System.Globalization

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Settings"

    Private Sub LoadSettings()

        Dim HijriCal As New HijriCalendar
        Dim NewDate As Date

        ' Offsets intI - 2 run from -2 to +2 days, so list index i stands for adjustment i - 2;
        ' for example, a HijriAdjust of 1 selects index 3, which shows tomorrow's Hijri date.
        For intI As Int16 = 0 To 4

            NewDate = DateAdd(DateInterval.Day, (intI - 2), DateTime.Today)

            ' Each entry reads as day, month name and year; Hijri_MonthsName is indexed directly
            ' by the month number that HijriCalendar.GetMonth returns.
            cmbHijriAdjust.Items.Add( _
                               HijriCal.GetDayOfMonth(NewDate) & " " & ShamsiDate.Hijri_MonthsName(HijriCal.GetMonth(NewDate)) & " " & _
                               HijriCal.GetYear(NewDate))

        Next intI


        ' An out-of-range adjustment is written back to My.Settings as 0, not only to the combo
        ' box, which keeps the index on the next line within 0 to 4.
        If My.Settings.HijriAdjust < -2 Or My.Settings.HijriAdjust > 2 Then My.Settings.HijriAdjust = 0
        cmbHijriAdjust.SelectedIndex = My.Settings.HijriAdjust + 2
        chkAdjustHijriByFile.Checked = My.Settings.HijriAdjustFileMode

        ' Icon choices outside 0 to 4 fall back to the first entry before the value is used as a
        ' combo index.
        If My.Settings.SysTrayIcon < 0 Or My.Settings.SysTrayIcon > 4 Then My.Settings.SysTrayIcon = 0 Else
        cmbSysTrayIcon.SelectedIndex = My.Settings.SysTrayIcon
        chkSysTrayShowHijri.Checked = My.Settings.SysTrayShowHijri
        chkSysTrayShowGreg.Checked = My.Settings.SysTrayShowGreg

        chkDeskCalShowImsak.Checked = My.Settings.DeskCalShowImsak
        chkDeskCalShowAzanSob.Checked = My.Settings.DeskCalShowAzanSob
        chkDeskCalShowTolou.Checked = My.Settings.DeskCalShowTolou

        chkDeskCalShowAzanZohr.Checked = My.Settings.DeskCalShowAzanZohr
        chkDeskCalShowGhoroub.Checked = My.Settings.DeskCalShowGhoroub
        chkDeskCalShowAzanMaghreb.Checked = My.Settings.DeskCalShowAzanMaghreb

        chkDeskCalShowAzanAsr.Checked = My.Settings.DeskCalShowAsr
        chkDeskCalShowAzanIsha.Checked = My.Settings.DeskCalShowIsha
        chkDeskCalShowMidNight.Checked = My.Settings.DeskCalShowMidNight

        ' Any string other than the four corner names selects the Custom radio button; the raw
        ' value is still kept in strDeskCalPositionTag.
        Select Case My.Settings.DeskCalPosition
            Case "TopLeft" : radPositionTopLeft.Checked = True
            Case "TopRight" : radPositionTopRight.Checked = True
            Case "ButtomRight" : radPositionButtomRight.Checked = True
            Case "ButtomLeft" : radPositionButtomLeft.Checked = True
            Case Else : radPositionCustom.Checked = True
        End Select
        strDeskCalPositionTag = My.Settings.DeskCalPosition

        ' A margin outside 0 to 100 is reset to 10 in the settings.
        If My.Settings.DeskCalMargin < 0 Or My.Settings.DeskCalMargin > 100 Then My.Settings.DeskCalMargin = 10 Else
        numDeskCalMargin.Value = My.Settings.DeskCalMargin

        chkDeskCalShowHijriDate.Checked = My.Settings.DeskCalShowHijriDate
        chkDeskCalShowGregDate.Checked = My.Settings.DeskCalShowGregDate
        ' IIf evaluates both of its arguments and returns an Object; a task count outside 1 to 10
        ' shows as 3.
        nudDeskCalMaxShowTask.Value = IIf(My.Settings.DeskCalMaxShowTask < 1 Or My.Settings.DeskCalMaxShowTask > 10, 3, My.Settings.DeskCalMaxShowTask)

        chkCalShowEvent.Checked = My.Settings.CalShowEvent
        chkCalShowIrani.Checked = My.Settings.CalShowIrani
        chkCalShowJahani.Checked = My.Settings.CalShowJahani
        chkCalShowMazhabi.Checked = My.Settings.CalShowMazhabi
        chkCalShowMelli.Checked = My.Settings.CalShowMelli
        chkCalShowMemo.Checked = My.Settings.CalShowMemo
        chkCalShowTask.Checked = My.Settings.CalShowTask
        lblHolidayFontColor.ForeColor = My.Settings.HolidayColor

        chkDetailsShowGreg.Checked = My.Settings.DetailsShowGreg
        chkDetailsShowHijri.Checked = My.Settings.DetailsShowHijri
        chkDetailsShowIrani.Checked = My.Settings.DetailsShowIrani
        chkDetailsShowJahani.Checked = My.Settings.DetailsShowJahani
        chkDetailsShowJalali.Checked = My.Settings.DetailsShowJalali
        chkDetailsShowMazhabi.Checked = My.Settings.DetailsShowMazhabi
        chkDetailsShowMelli.Checked = My.Settings.DetailsShowMelli
        chkDetailsShowOughat.Checked = My.Settings.DetailsShowOughat
        chkDetailsShowMemo.Checked = My.Settings.DetailsShowMemo
        chkDetailsShowTask.Checked = My.Settings.DetailsShowTask

        cmbCities.Text = My.Settings.CityName

        ' The bound is taken from cmbTimeZone.Items.Count, so the time zone list must already be
        ' filled when this runs; otherwise the index falls back to 0.
        cmbTimeZone.SelectedIndex = IIf(My.Settings.OughatTimeZoneIndex < 0 Or My.Settings.OughatTimeZoneIndex >= cmbTimeZone.Items.Count, 0, My.Settings.OughatTimeZoneIndex)
        ' Calculation methods outside 0 to 7 default to index 6, and the Asr and midnight methods
        ' accept only 0 or 1.
        cmbOughatCalcMethod.SelectedIndex = IIf(My.Settings.OughatCalculationMethod < 0 Or My.Settings.OughatCalculationMethod > 7, 6, My.Settings.OughatCalculationMethod)
        cmbAsrCalcMethod.SelectedIndex = IIf(My.Settings.OughatAsrCalculationMethod < 0 Or My.Settings.OughatAsrCalculationMethod > 1, 0, My.Settings.OughatAsrCalculationMethod)

        chkUseDayLightSaving.Checked = My.Settings.OughatUseDayLightSaving

        cmbMidNightCalcMethod.SelectedIndex = IIf(My.Settings.OughatMidNightCalculationMethod < 0 Or My.Settings.OughatMidNightCalculationMethod > 1, 0, My.Settings.OughatMidNightCalculationMethod)
        ' Checklist positions are fixed as 0 Sob, 1 Zohr, 2 Asr, 3 Maghreb and 4 Isha, whatever
        ' order the statements set them in.
        chklistOughatAzanAlarm.SetItemChecked(3, My.Settings.ShowAzanMaghrebAlarm)
        chklistOughatAzanAlarm.SetItemChecked(0, My.Settings.ShowAzanSobAlarm)
        chklistOughatAzanAlarm.SetItemChecked(1, My.Settings.ShowAzanZohrAlarm)
        chklistOughatAzanAlarm.SetItemChecked(2, My.Settings.ShowAzanAsrAlarm)
        chklistOughatAzanAlarm.SetItemChecked(4, My.Settings.ShowAzanIshaAlarm)

        intDoaBeforeAzan(0) = My.Settings.OughatShowDoaBeforAzanSob
        intDoaBeforeAzan(1) = My.Settings.OughatShowDoaBeforAzanZohr
        intDoaBeforeAzan(2) = My.Settings.OughatShowDoaBeforAzanAsr
        intDoaBeforeAzan(3) = My.Settings.OughatShowDoaBeforAzanMaghrib
        intDoaBeforeAzan(4) = My.Settings.OughatShowDoaBeforAzanIsha

        ' Sound names are saved as one newline-separated string and are applied only when it
        ' splits into at least five parts; a blank part leaves that array slot at its current
        ' value.
        Dim sInput() As String = My.Settings.OughatStrDoaSound.Split(New String() {vbNewLine}, StringSplitOptions.None)
        If sInput.Length >= 5 Then
            ' The loop reads sInput at each index of strSoundDoa, so the split must yield at least
            ' as many parts as the array has slots.
            For intI As Int16 = 0 To strSoundDoa.Length - 1
                If Not sInput(intI).Trim = "" Then strSoundDoa(intI) = sInput(intI)

            Next
        End If

        sInput = My.Settings.OughatStrAzanSound.Split(New String() {vbNewLine}, StringSplitOptions.None)
        If sInput.Length >= 5 Then
            For intI As Int16 = 0 To strSoundAzan.Length - 1
                If Not sInput(intI).Trim = "" Then strSoundAzan(intI) = sInput(intI)
            Next
        End If

        ' The first alarm entry is selected so the list starts on a defined item.
        chklistOughatAzanAlarm.SelectedIndex = 0

        ChangeDeskCalOptions = False
        ChangeIconOptions = False

        'Screen Saver

        Dim ActiveSaver As Boolean = IsActiveScreenSaver()
        ' The description label appears only when no screen saver is active, and the options and
        ' run buttons are enabled only when one is.
        lblScreenSaverDescription.Visible = Not (ActiveSaver)
        btnScreenSaverOptions.Enabled = ActiveSaver
        btnScreenSaverRun.Enabled = ActiveSaver

        ' Sound file paths and their on/off flags are loaded last.
        txtAzanFilePath.Text = My.Settings.SoundAzan
        txtAlarmFilePath.Text = My.Settings.SoundAlarm
        txtDoaFilePath.Text = My.Settings.SoundDoa
        chkSoundAzanHas.Checked = My.Settings.SoundAzanHas
        chkSoundDoaHas.Checked = My.Settings.SoundDoaHas
        chkSoundAlarmHas.Checked = My.Settings.SoundAlarmHas

    End Sub

#End Region

End Class
