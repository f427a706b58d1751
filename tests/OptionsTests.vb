Imports System.IO
Imports Xunit
Imports JalaliCalendar
Imports JalaliCalendar.My

Public Class OptionsTests

    ''' <summary>
    ''' Depth-first, each node before its children, so every page in the tree is reached.
    ''' </summary>
    Private Shared Iterator Function AllNodes(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each n As TreeNode In nodes
            Yield n
            For Each c In AllNodes(n.Nodes)
                Yield c
            Next
        Next
    End Function

    <Fact>
    Public Sub EveryPageOpensAndOkAppliesTheOptions()
        Dim main = Calendar.Main()
        main.TrayStripMenuOptions.PerformClick()
        Dim f = MyProject.Forms.frmOptions
        ' Selecting each node in turn opens every options page once.
        For Each n In AllNodes(f.trvOptionList.Nodes)
            f.trvOptionList.SelectedNode = n
        Next
        f.cmbSysTrayIcon.SelectedIndex = 2
        f.chkSysTrayShowGreg.Checked = True
        f.lblHolidayFontColor.ForeColor = Color.Blue
        ' With the second item selected, the default button resets the azan sound setting, which
        ' then holds five CRLF-separated entries.
        f.chklistOughatAzanAlarm.SelectedIndex = 1
        f.btnSetDefaultAzan.PerformClick()
        f.btnOk.PerformClick()
        f.Close()

        Assert.Equal(2, MySettings.Default.SysTrayIcon)
        Assert.Equal(Color.Blue.ToArgb(), MySettings.Default.HolidayColor.ToArgb())
        Assert.Equal(5, MySettings.Default.OughatStrAzanSound.Split({vbCrLf}, StringSplitOptions.None).Length)
        ' Showing the Gregorian date puts the current Gregorian month name into the tray text.
        Assert.Contains(ShamsiDate.Greg_MonthName(Date.Today.Month), main.TrayNotify.Text)
        ' Turns the option back off and reapplies the tray icon, since settings are shared with
        ' later tests.
        MySettings.Default.SysTrayShowGreg = False
        main.AfterCloseOptions("NotifyIcon")
    End Sub

    ''' <summary>
    ''' The predicate selects nodes one by one as a side effect and stops at the first whose page
    ''' makes c visible; First throws if no page shows c.
    ''' </summary>
    Private Shared Sub ShowPageOf(f As frmOptions, c As Control)
        f.trvOptionList.SelectedNode = AllNodes(f.trvOptionList.Nodes).First(Function(n)
                                                                               f.trvOptionList.SelectedNode = n
                                                                               Return c.Visible
                                                                           End Function)
    End Sub

    <Fact>
    Public Sub CitiesAreAddedReplacedDeletedAndSaved()
        Calendar.Main()
        Dim f = MyProject.Forms.frmOptions
        f.Show()
        ShowPageOf(f, f.btnSaveCity)
        ' The third entry reuses the first name, so it replaces that city's coordinates instead of
        ' adding a row; the saved list holds it once, after the other city.
        For Each c In {"شیراز,52.5,29.6", "تبریز,46.3,38.1", "شیراز,52.53,29.61"}
            Dim p = c.Split(","c)
            f.txtCityName.Text = p(0)
            f.txtCityX.Text = p(1)
            f.txtCityY.Text = p(2)
            f.btnSaveCity.PerformClick()
        Next
        f.txtCityName.Text = "bad"
        f.txtCityX.Text = "east"
        ' A non-numeric longitude is refused with a message and adds nothing.
        Using d As New Dialogs
            f.btnSaveCity.PerformClick()
            Assert.Equal({"طول یا عرض جغرافیایی را نادرست وارد کرده اید."}, d.Texts)
        End Using
        f.btnSaveCityList.PerformClick()
        Assert.Equal("تبریز,46.3,38.1" & vbCrLf & "شیراز,52.53,29.61" & vbCrLf, File.ReadAllText(Path.Combine(Calendar.Data, "cities.jcl")))

        ' Picking a city fills the coordinate boxes from the list.
        f.cmbCities.SelectedItem = "تبریز"
        Assert.Equal("46.3", f.txtCityX.Text)
        f.btnDeleteCity.PerformClick()
        f.btnSaveCityList.PerformClick()
        Assert.Equal("شیراز,52.53,29.61" & vbCrLf, File.ReadAllText(Path.Combine(Calendar.Data, "cities.jcl")))
        f.Close()
    End Sub

    <Fact>
    Public Sub BackupIsSavedAndLoadedBack()
        Calendar.Main()
        Dim memo = Path.Combine(Calendar.Data, "Memo", "1400-1-1.jcl")
        Directory.CreateDirectory(Path.GetDirectoryName(memo))
        File.WriteAllText(memo, "kept")
        ' A new empty folder, given as the answer to the folder dialog.
        Dim target = Path.Combine(Path.GetTempPath(), "jc-backup")
        If Directory.Exists(target) Then Directory.Delete(target, True)
        Directory.CreateDirectory(target)
        Dim f = MyProject.Forms.frmOptions
        f.Show()
        ShowPageOf(f, f.btnShowSaveBackup)
        For Each c In {f.chkSaveBackupEvent, f.chkSaveBackupMemo, f.chkSaveBackupTask, f.chkSaveBackupCities}
            c.Checked = True
        Next
        Using d As New Dialogs(DialogResult.OK, target)
            f.btnShowSaveBackup.PerformClick()
            Assert.Equal({"اطلاعات پشتیبان ذخیره شد."}, d.Texts)
        End Using
        Dim saved = Directory.GetFiles(target, "BackupData.jcb", SearchOption.AllDirectories).Single()
        ' The backup file names one section per checked box, each followed by a slash, in the
        ' order Events, Memo, Task, Cities.
        Assert.Equal("EventsBackup/MemoBackup/TaskBackup/CitiesBackup/", File.ReadAllText(saved))

        ' The memo is removed so only the restore can bring it back.
        File.Delete(memo)
        ShowPageOf(f, f.btnLoadBackup)
        Using d As New Dialogs(DialogResult.OK, saved)
            f.btnLoadBackup.PerformClick()
        End Using
        ' Loading the backup file ticks the sections it holds before the restore is confirmed.
        Assert.True(f.chkLoadBackupMemo.Checked)
        Using d As New Dialogs(DialogResult.Yes)
            f.btnOkLoadBackUp.PerformClick()
            Assert.Contains("اطلاعات پشتیبان بارگذاری شد.", d.Texts)
        End Using
        Assert.Equal("kept", File.ReadAllText(memo))
        f.Close()
    End Sub

    <Fact>
    Public Sub ScreenSaverIsInstalledFromTheDataFolder()
        Calendar.Tick(Calendar.Main().TimerDate)
        Dim f = MyProject.Forms.frmOptions
        f.Show()
        ShowPageOf(f, f.btnScreenSaverInstall)
        f.btnScreenSaverInstall.PerformClick()
        Assert.True(f.btnScreenSaverRun.Enabled)
        ' The registry path is compared in backslash form on both sides.
        Assert.Equal(Path.Combine(Calendar.Data, "JalaliCalendar ScreenSaver.scr").Replace("/", "\"), CStr(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("SCRNSAVE.EXE")).Replace("/", "\"))
        f.Close()
    End Sub
End Class
