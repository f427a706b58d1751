' Copies the options form's controls into My.Settings and raises a per-area Change flag for most
' values that differ from what is stored, so other code can tell which parts need refreshing.
' Closing the form saves the settings, may notify the main form, empties the shared Cities and
' Skins collections and disposes the controls. The city buttons keep the Cities collection (keyed
' by city name) and the cmbCities list in step, and write them out as comma-separated lines. Two
' CheckedChanged counters track how many boxes in a group are ticked, and SetSetting turns each
' count into an on/off setting.
Imports System.ComponentModel


Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each block compares a control with its stored setting and, only when they differ, writes the
    ''' new value and raises the matching Change flag. Flags are only ever set to True here; nothing
    ''' in this method clears them. SetChangeOptions(False) resets them all together.
    ''' </summary>
    Private Sub SetSetting()

        Dim X0, Y0 As Double
        Dim X, Y, decimalseparator As String
        Dim T As Int32, s As String
        Dim NewTime As Date
        Dim i, L As Integer

        ' If HijriAdjust 
        If My.Settings.HijriAdjust <> cmbHijriAdjust.SelectedIndex - 2 Then
            ' The combo index is shifted by two to give a signed day offset. Index 0 stores -2,
            ' index 2 stores 0 and index 4 stores +2.
            ChangeDeskCalOptions = True
            My.Settings.HijriAdjust = cmbHijriAdjust.SelectedIndex - 2
        End If

        If My.Settings.HijriAdjustFileMode <> chkAdjustHijriByFile.Checked Then
            ChangeDeskCalOptions = True
            My.Settings.HijriAdjustFileMode = chkAdjustHijriByFile.Checked
        End If

        ' if sysTraySetting
        If My.Settings.SysTrayShowHijri <> chkSysTrayShowHijri.Checked Then
            My.Settings.SysTrayShowHijri = chkSysTrayShowHijri.Checked
            ChangeIconOptions = True
        End If

        If My.Settings.SysTrayShowGreg <> chkSysTrayShowGreg.Checked Then
            My.Settings.SysTrayShowGreg = chkSysTrayShowGreg.Checked
            ChangeIconOptions = True
        End If

        If My.Settings.SysTrayIcon <> cmbSysTrayIcon.SelectedIndex Then
            ' The comparison uses the raw index, but a missing selection (-1) is stored as 0.
            My.Settings.SysTrayIcon = IIf(cmbSysTrayIcon.SelectedIndex < 0, 0, cmbSysTrayIcon.SelectedIndex)
            ChangeIconOptions = True
        End If

        ' if DeskCalSetting
        If intDeskCalShowOughatNumber <= 0 Then
            ' The counter is kept by chkDeskCalShowOughat_CheckedChanged. A count of zero or less
            ' means no prayer-time checkbox is ticked, so the whole prayer-times display is
            ' switched off.
            My.Settings.DeskCalShowOughat = False
        Else : My.Settings.DeskCalShowOughat = True
        End If

        'چک کردن عوض شدن گزینه
        'محاسبه اوقات شرعی
        If My.Settings.DeskCalShowImsak <> chkDeskCalShowImsak.Checked Then
            My.Settings.DeskCalShowImsak = chkDeskCalShowImsak.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowAzanSob <> chkDeskCalShowAzanSob.Checked Then
            My.Settings.DeskCalShowAzanSob = chkDeskCalShowAzanSob.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowTolou <> chkDeskCalShowTolou.Checked Then
            My.Settings.DeskCalShowTolou = chkDeskCalShowTolou.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowAzanZohr <> chkDeskCalShowAzanZohr.Checked Then
            My.Settings.DeskCalShowAzanZohr = chkDeskCalShowAzanZohr.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowGhoroub <> chkDeskCalShowGhoroub.Checked Then
            My.Settings.DeskCalShowGhoroub = chkDeskCalShowGhoroub.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowAzanMaghreb <> chkDeskCalShowAzanMaghreb.Checked Then
            My.Settings.DeskCalShowAzanMaghreb = chkDeskCalShowAzanMaghreb.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowAsr <> chkDeskCalShowAzanAsr.Checked Then
            My.Settings.DeskCalShowAsr = chkDeskCalShowAzanAsr.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowIsha <> chkDeskCalShowAzanIsha.Checked Then
            My.Settings.DeskCalShowIsha = chkDeskCalShowAzanIsha.Checked
            ChangeOughatPanelOptions = True
        End If
        If My.Settings.DeskCalShowMidNight <> chkDeskCalShowMidNight.Checked Then
            My.Settings.DeskCalShowMidNight = chkDeskCalShowMidNight.Checked
            ChangeOughatPanelOptions = True
        End If

        'محاسبه فاصله
        If My.Settings.DeskCalMargin <> numDeskCalMargin.Value Then
            My.Settings.DeskCalMargin = numDeskCalMargin.Value
            ChangePositionOption = True
        End If

        'محاسبه موقيت
        If My.Settings.DeskCalPosition <> strDeskCalPositionTag Then
            ' strDeskCalPositionTag is a form field holding the chosen position, not a control
            ' value.
            My.Settings.DeskCalPosition = strDeskCalPositionTag
            ChangePositionOption = True
        End If

        'تنظيمات ديگر 

        If My.Settings.DeskCalShowGregDate <> chkDeskCalShowGregDate.Checked Then
            My.Settings.DeskCalShowGregDate = chkDeskCalShowGregDate.Checked
            ChangeDatePanelOptions = True
        End If
        If My.Settings.DeskCalShowHijriDate <> chkDeskCalShowHijriDate.Checked Then
            My.Settings.DeskCalShowHijriDate = chkDeskCalShowHijriDate.Checked
            ChangeDatePanelOptions = True
        End If

        ' NumericUpDown.Value is a Decimal and is converted when it is compared with and assigned
        ' to the setting.
        If My.Settings.DeskCalMaxShowTask <> nudDeskCalMaxShowTask.Value Then
            My.Settings.DeskCalMaxShowTask = nudDeskCalMaxShowTask.Value
            ChangeTaskPanelOptions = True
        End If

        'Oughat Purposes------------------------------------------------------
        If Cities.Contains(cmbCities.Text) Then
            ' City coordinates are held as text with '.' as the decimal point, because
            ' btnSaveCity_Click writes them with the invariant culture. The '.' is swapped for the
            ' current culture's separator so that Double.TryParse, which reads in the current
            ' culture, accepts them. For example, "51.42" becomes "51,42" under a comma culture
            ' and parses to 51.42.
            X = Cities(cmbCities.Text).X
            Y = Cities(cmbCities.Text).Y
            decimalseparator = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
            X = X.Replace(".", decimalseparator)
            Y = Y.Replace(".", decimalseparator)

            ' If either coordinate fails to parse, none of the three city settings change and no
            ' flag is raised.
            If Double.TryParse(X, X0) Then
                If Double.TryParse(Y, Y0) Then
                    ' A change in any one of name, X or Y rewrites all three, so they stay
                    ' consistent with one another.
                    If My.Settings.CityName <> Cities(cmbCities.Text).City Or My.Settings.City_X <> X0 Or My.Settings.City_Y <> Y0 Then
                        My.Settings.CityName = Cities(cmbCities.Text).City
                        My.Settings.City_X = X0
                        My.Settings.City_Y = Y0
                        ChangeOughatOptions = True
                    End If
                End If
            End If

        End If


        'محاسبه اختلاف ساعت
        If cmbTimeZone.SelectedIndex <> My.Settings.OughatTimeZoneIndex Then
            ChangeOughatOptions = True
            ' Index 0 is treated the same as no selection: the index is stored as 0 and
            ' OughatTimeZone keeps its previous value.
            If cmbTimeZone.SelectedIndex <= 0 Or cmbTimeZone.SelectedIndex >= cmbTimeZone.Items.Count Then
                My.Settings.OughatTimeZoneIndex = 0
            Else
                My.Settings.OughatTimeZoneIndex = cmbTimeZone.SelectedIndex

                ' OughatTimeZone  ***************
                T = 1
                ' The offset is read from the item text itself. Within its first 13 characters,
                ' character 6 is checked for a '-' sign, and the last five of characters 6–12 are
                ' parsed by CDate as hours:minutes. If those five read "03:30" and character 6 is
                ' '-', the result is -1 * (3 + 30/60) = -3.5.
                s = Strings.Left(cmbTimeZone.Items(cmbTimeZone.SelectedIndex), 13)

                If Strings.Left(s, 5) = "(GMT)" Then
                    My.Settings.OughatTimeZone = 0
                Else

                    s = Mid(s, 6, 7)

                    If Mid(s, 1, 1) = "-" Then
                        T = -1
                    End If

                    s = Strings.Right(s, 5)
                    NewTime = CDate(s)
                    My.Settings.OughatTimeZone = (T * (NewTime.Hour + NewTime.Minute / 60))

                End If
            End If
        End If

        If My.Settings.OughatUseDayLightSaving <> chkUseDayLightSaving.Checked Then
            My.Settings.OughatUseDayLightSaving = chkUseDayLightSaving.Checked
            ChangeOughatOptions = True
        End If

        If My.Settings.OughatCalculationMethod <> cmbOughatCalcMethod.SelectedIndex Then
            My.Settings.OughatCalculationMethod = cmbOughatCalcMethod.SelectedIndex
            ChangeOughatOptions = True
        End If

        If My.Settings.OughatAsrCalculationMethod <> cmbAsrCalcMethod.SelectedIndex Then
            My.Settings.OughatAsrCalculationMethod = cmbAsrCalcMethod.SelectedIndex
            ChangeOughatOptions = True
        End If

        If My.Settings.OughatMidNightCalculationMethod <> cmbMidNightCalcMethod.SelectedIndex Then
            My.Settings.OughatMidNightCalculationMethod = cmbMidNightCalcMethod.SelectedIndex
            ChangeOughatOptions = True
        End If


        'AzanAlarms
        If My.Settings.OughatShowDoaBeforAzanSob <> intDoaBeforeAzan(0) Then
            My.Settings.OughatShowDoaBeforAzanSob = intDoaBeforeAzan(0)
            ChangeAzanAlarmOptions = True
        End If
        If My.Settings.OughatShowDoaBeforAzanZohr <> intDoaBeforeAzan(1) Then
            My.Settings.OughatShowDoaBeforAzanZohr = intDoaBeforeAzan(1)
            ChangeAzanAlarmOptions = True
        End If
        If My.Settings.OughatShowDoaBeforAzanAsr <> intDoaBeforeAzan(2) Then
            My.Settings.OughatShowDoaBeforAzanAsr = intDoaBeforeAzan(2)
            ChangeAzanAlarmOptions = True
        End If

        If My.Settings.OughatShowDoaBeforAzanMaghrib <> intDoaBeforeAzan(3) Then
            My.Settings.OughatShowDoaBeforAzanMaghrib = intDoaBeforeAzan(3)
            ChangeAzanAlarmOptions = True
        End If

        If My.Settings.OughatShowDoaBeforAzanIsha <> intDoaBeforeAzan(4) Then
            My.Settings.OughatShowDoaBeforAzanIsha = intDoaBeforeAzan(4)
            ChangeAzanAlarmOptions = True
        End If


        Dim strTmpSound1 As String = ""
        Dim strTmpSound2 As String = ""

        ' Builds one CRLF-separated string per array, one trimmed line per prayer, with no line
        ' break after the last one. For entries a, b and c the result is "a" CRLF "b" CRLF "c".
        ' The loop bound comes from intDoaBeforeAzan, so the two sound arrays are expected to have
        ' the same length. Comparing the whole joined string means any single edited path raises
        ' the flag.
        For i = 0 To intDoaBeforeAzan.Length - 2
            strTmpSound1 &= strSoundDoa(i).Trim & vbCrLf
            strTmpSound2 &= strSoundAzan(i).Trim & vbCrLf
        Next

        strTmpSound1 &= strSoundDoa(strSoundDoa.Length - 1).Trim
        strTmpSound2 &= strSoundAzan(strSoundAzan.Length - 1).Trim

        If strTmpSound1 <> My.Settings.OughatStrDoaSound Then
            My.Settings.OughatStrDoaSound = strTmpSound1
            ChangeAzanAlarmOptions = True
        End If

        If strTmpSound2 <> My.Settings.OughatStrAzanSound Then
            My.Settings.OughatStrAzanSound = strTmpSound2
            ChangeAzanAlarmOptions = True
        End If

        ' The checked-list items follow the same prayer order as intDoaBeforeAzan, so item 3 is
        ' Maghreb even though it is handled first here.
        If My.Settings.ShowAzanMaghrebAlarm <> chklistOughatAzanAlarm.GetItemChecked(3) Then
            My.Settings.ShowAzanMaghrebAlarm = chklistOughatAzanAlarm.GetItemChecked(3)
            ChangeAzanAlarmOptions = True
        End If

        If My.Settings.ShowAzanSobAlarm <> chklistOughatAzanAlarm.GetItemChecked(0) Then
            My.Settings.ShowAzanSobAlarm = chklistOughatAzanAlarm.GetItemChecked(0)
            ChangeAzanAlarmOptions = True
        End If

        If My.Settings.ShowAzanZohrAlarm <> chklistOughatAzanAlarm.GetItemChecked(1) Then
            My.Settings.ShowAzanZohrAlarm = chklistOughatAzanAlarm.GetItemChecked(1)
            ChangeAzanAlarmOptions = True
        End If

        If My.Settings.ShowAzanAsrAlarm <> chklistOughatAzanAlarm.GetItemChecked(2) Then
            My.Settings.ShowAzanAsrAlarm = chklistOughatAzanAlarm.GetItemChecked(2)
            ChangeAzanAlarmOptions = True
        End If

        If My.Settings.ShowAzanIshaAlarm <> chklistOughatAzanAlarm.GetItemChecked(4) Then
            My.Settings.ShowAzanIshaAlarm = chklistOughatAzanAlarm.GetItemChecked(4)
            ChangeAzanAlarmOptions = True
        End If


        'Calender Description
        My.Settings.CalShowMemo = chkCalShowMemo.Checked
        ' These calendar switches are copied without comparison and raise no Change flag.
        My.Settings.CalShowEvent = chkCalShowEvent.Checked
        My.Settings.CalShowTask = chkCalShowTask.Checked
        My.Settings.CalShowMelli = chkCalShowMelli.Checked
        My.Settings.CalShowMazhabi = chkCalShowMazhabi.Checked
        My.Settings.CalShowJahani = chkCalShowJahani.Checked
        My.Settings.CalShowIrani = chkCalShowIrani.Checked


        'Desk Back Ground
        If lblHolidayFontColor.ForeColor <> My.Settings.HolidayColor Then
            ' Only the holiday colour is compared here; it is read from the label's ForeColor,
            ' which serves as the colour picker's preview.
            My.Settings.HolidayColor = lblHolidayFontColor.ForeColor
            ChangeDesktopBackGroundOptions = True
        End If


        'Details Show
        If intDetailsShowNumber <= 0 Then
            ' The counter is kept by chkDetailsShow_CheckedChanged. If no details box is ticked,
            ' the details view as a whole is turned off.
            My.Settings.DetailsShow = False
        Else
            My.Settings.DetailsShow = True
        End If

        ' Like the sound settings below, these are written on every call and raise no Change flag.
        My.Settings.DetailsShowJalali = chkDetailsShowJalali.Checked
        My.Settings.DetailsShowGreg = chkDetailsShowGreg.Checked
        My.Settings.DetailsShowHijri = chkDetailsShowHijri.Checked
        My.Settings.DetailsShowMelli = chkDetailsShowMelli.Checked
        My.Settings.DetailsShowMazhabi = chkDetailsShowMazhabi.Checked
        My.Settings.DetailsShowJahani = chkDetailsShowJahani.Checked
        My.Settings.DetailsShowIrani = chkDetailsShowIrani.Checked
        My.Settings.DetailsShowOughat = chkDetailsShowOughat.Checked
        My.Settings.DetailsShowMemo = chkDetailsShowMemo.Checked
        My.Settings.DetailsShowTask = chkDetailsShowTask.Checked

        ' The paths are stored exactly as typed; nothing here checks that the files exist.
        My.Settings.SoundAlarm = txtAlarmFilePath.Text
        My.Settings.SoundAzan = txtAzanFilePath.Text
        My.Settings.SoundDoa = txtDoaFilePath.Text
        My.Settings.SoundDoaHas = chkSoundDoaHas.Checked
        My.Settings.SoundAzanHas = chkSoundAzanHas.Checked
        My.Settings.SoundAlarmHas = chkSoundAlarmHas.Checked

    End Sub

    ''' <summary>
    ''' Sets all eleven Change flags at once. ChangeLoadBackupOptions and ChangeMemoPanelOptions are
    ''' never raised by SetSetting, so in this file they change only through this method.
    ''' </summary>
    Private Sub SetChangeOptions(ByVal setValue As Boolean)
        ChangeDeskCalOptions = setValue
        ChangeIconOptions = setValue
        ChangePositionOption = setValue
        ChangeLoadBackupOptions = setValue
        ChangeDatePanelOptions = setValue
        ChangeMemoPanelOptions = setValue
        ChangeTaskPanelOptions = setValue
        ChangeOughatPanelOptions = setValue
        ChangeOughatOptions = setValue
        ChangeAzanAlarmOptions = setValue
        ChangeDesktopBackGroundOptions = setValue
    End Sub

    ''' <summary>
    ''' Settings are saved on every close, whether or not SetSetting ran. The main form is told to
    ''' reload dates only when ChangeLoadBackupOptions is set. Cities and Skins are emptied so the
    ''' next Load starts from fresh data. Controls are disposed up to three levels deep, innermost
    ''' first, before the form itself is disposed and a garbage collection is forced.
    ''' </summary>
    Private Sub frmOptions_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        My.Settings.Save()

        If ChangeLoadBackupOptions Then
            frmMainForm.AfterCloseOptions("Date")
        End If

        Cities.Clear()
        Skins.Clear()

        For Each c1 As Control In Me.Controls
            For Each c2 As Control In c1.Controls
                For Each c3 As Control In c2.Controls
                    c3.Dispose()
                Next
                c2.Dispose()
            Next
            c1.Dispose()
        Next

        Me.Dispose(True)
        GC.Collect()

    End Sub

    ''' <summary>
    ''' LoadCities runs before LoadSettings, so settings are applied with the Cities collection
    ''' already filled. Selecting the first tree node gives the form an initial page.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCities()
        LoadSettings()
        trvOptionList.ExpandAll()
        trvOptionList.SelectedNode = trvOptionList.Nodes(0)
    End Sub

    Private Sub cmbCities_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCities.SelectedIndexChanged
        ' A negative index occurs when nothing is selected, for example right after a deletion
        ' empties the list.
        If cmbCities.SelectedIndex < 0 Then Exit Sub

        If Cities.Contains(cmbCities.Text) Then
            txtCityName.Text = Cities(cmbCities.Text).City
            txtCityX.Text = Cities(cmbCities.Text).X
            txtCityY.Text = Cities(cmbCities.Text).Y
        End If
    End Sub

    Private Sub btnDeleteCity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCity.Click
        If cmbCities.SelectedIndex = -1 Then Exit Sub

        Dim tIndex As Integer

        ' The name is taken from cmbCities.Text and the index is saved before the item is removed,
        ' since removal changes both. The asterisk on the save-list button marks changes that have
        ' not yet been written to the file.
        If Cities.Contains(cmbCities.Text) Then Cities.Remove(cmbCities.Text)
        tIndex = cmbCities.SelectedIndex
        cmbCities.Items.Remove(cmbCities.Text)
        btnSaveCityList.Text = "*ذخیره تغییرات"

        ' Selection moves to the previous item; deleting index 3 selects index 2. If the first
        ' item was deleted and others remain, the new first item is selected.
        If tIndex >= 1 Then
            tIndex -= 1
            cmbCities.SelectedIndex = tIndex
        ElseIf cmbCities.Items.Count > 0 Then
            cmbCities.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnSaveCity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCity.Click

        Dim City As Coordinate
        Dim y, x As Double

        If txtCityName.Text.Length = 0 Then
            MsgBox("لطفا نام شهر را وارد کنید.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If

        ' Commas are rejected because btnSaveCityList_Click writes each city as a comma-separated
        ' line.
        If InStr(txtCityName.Text, ",") > 0 Then
            MsgBox("شما مجاز به استفاده از کاراکتر , در نام شهر نیستید.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If

        Try
            ' CDbl reads in the current culture. Each value is then rewritten with the invariant
            ' culture, so the stored text always uses '.'; for example, "51,42" typed under a
            ' comma culture is stored as "51.42".
            x = CDbl(txtCityX.Text)
            y = CDbl(txtCityY.Text)
        Catch ex As Exception
            MsgBox("طول یا عرض جغرافیایی را نادرست وارد کرده اید.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End Try

        txtCityX.Text = x.ToString(System.Globalization.CultureInfo.InvariantCulture)
        txtCityY.Text = y.ToString(System.Globalization.CultureInfo.InvariantCulture)

        'Add City to Collection
        City.City = txtCityName.Text
        City.X = txtCityX.Text
        City.Y = txtCityY.Text

        ' Removing an existing entry first turns Add into a replace for a name that is already
        ' present, so the coordinates are updated in place.
        If Cities.Contains(City.City) Then Cities.Remove(City.City)
        Cities.Add(City, City.City)

        If Not cmbCities.Items.Contains(City.City) Then cmbCities.Items.Add(City.City)

        btnSaveCityList.Text = "*ذخیره تغییرات"


    End Sub

    ''' <summary>
    ''' Empties the cities file, then appends one "name,x,y" line per combo item, in combo order.
    ''' Items that have no entry in Cities are skipped. Clearing the asterisk marks the list as
    ''' saved.
    ''' </summary>
    Private Sub btnSaveCityList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCityList.Click
        Dim file As String = Functions.GetMeCitiesDataFile()
        Dim Tmp As String
        Dim s As String
        Dim i As Integer

        My.Computer.FileSystem.WriteAllText(file, "", False)

        For i = 0 To cmbCities.Items.Count - 1
            s = cmbCities.Items.Item(i).ToString

            If Cities.Contains(s) Then
                Tmp = Cities(s).City & "," & Cities(s).X.ToString & "," & Cities(s).Y.ToString

                My.Computer.FileSystem.WriteAllText(file, (Tmp & vbCrLf), True)
            End If
        Next

        btnSaveCityList.Text = "ذخیره تغییرات"

    End Sub

    ''' <summary>
    ''' Keeps a running count of ticked prayer-time boxes: +1 on check, -1 on uncheck. The count
    ''' matches the boxes only if it starts equal to the number ticked initially, and ticks made in
    ''' code also raise this event.
    ''' </summary>
    Private Sub chkDeskCalShowOughat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDeskCalShowAzanMaghreb.CheckedChanged _
        , chkDeskCalShowAzanZohr.CheckedChanged, chkDeskCalShowAzanSob.CheckedChanged, chkDeskCalShowAzanIsha.CheckedChanged, chkDeskCalShowAzanAsr.CheckedChanged _
        , chkDeskCalShowTolou.CheckedChanged, chkDeskCalShowGhoroub.CheckedChanged, chkDeskCalShowMidNight.CheckedChanged, chkDeskCalShowImsak.CheckedChanged
        If DirectCast(sender, CheckBox).Checked Then
            intDeskCalShowOughatNumber += 1
        Else
            intDeskCalShowOughatNumber -= 1
        End If
    End Sub

    ''' <summary>
    ''' Running count of ticked details boxes, kept the same way. SetSetting uses it to derive
    ''' DetailsShow.
    ''' </summary>
    Private Sub chkDetailsShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDetailsShowHijri.CheckedChanged, chkDetailsShowMazhabi.CheckedChanged _
    , chkDetailsShowGreg.CheckedChanged, chkDetailsShowJalali.CheckedChanged, chkDetailsShowOughat.CheckedChanged, chkDetailsShowMemo.CheckedChanged _
    , chkDetailsShowTask.CheckedChanged, chkDetailsShowJahani.CheckedChanged, chkDetailsShowIrani.CheckedChanged, chkDetailsShowMelli.CheckedChanged

        If DirectCast(sender, CheckBox).Checked Then
            intDetailsShowNumber += 1
        Else
            intDetailsShowNumber -= 1
        End If

    End Sub

End Class
