Imports System.IO
Imports Xunit
Imports JalaliCalendar
Imports JalaliCalendar.My

Public Class WallpaperTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test reads its own stub log.
    ''' </summary>
    Private ReadOnly StubLog As String = Calendar.NewStubLog()

    ''' <summary>
    ''' Writes a 320×200 sky-blue bitmap named Sky.bmp into the named category folder and returns
    ''' its path.
    ''' </summary>
    Private Shared Function PictureIn(folder As String) As String
        Dim dir = Path.Combine(Calendar.Data, "Images", "Wallpaper Images", folder)
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "Sky.bmp")
        Using b As New Bitmap(320, 200)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.SkyBlue)
            End Using
            b.Save(file, Imaging.ImageFormat.Bmp)
        End Using
        Return file
    End Function

    Private Function WallpaperSet() As String()
        ' Keeps only SystemParametersInfo calls with action 20, the set-desk-wallpaper action. The
        ' prefix is 31 characters long, so Substring(31) leaves just the path argument, with
        ' backslashes turned into slashes.
        Return File.ReadAllLines(StubLog).Where(Function(l) l.StartsWith("user32 SystemParametersInfo 20 ")).Select(Function(l) l.Substring(31).Replace("\", "/")).ToArray()
    End Function

    ''' <summary>
    ''' Samples only the centre column on every second row and counts exact ARGB matches. For
    ''' example, a 200-pixel-high image gives 100 samples.
    ''' </summary>
    Private Shared Function Count(img As Bitmap, c As Color) As Integer
        Dim n = 0
        For y = 0 To img.Height - 1 Step 2
            If img.GetPixel(img.Width \ 2, y).ToArgb() = c.ToArgb() Then n += 1
        Next
        Return n
    End Function

    <Fact>
    Public Sub ManagerRescansCategoriesAndChangesThePaintedWallpaper()
        Dim main = Calendar.Main()
        PictureIn("Sea")
        ' Zeroed so the change count that the later notice-band check relies on starts in this
        ' test.
        WallpaperChanger.numChanged = 0
        main.TrayStripMenuStartWallpaperManager.PerformClick()
        Dim f = MyProject.Forms.frmWallpaperManager
        f.btnRefreshCategory.PerformClick()
        Assert.Equal("Sea", f.livCategory.Items(0).Text)
        Assert.True(f.livCategory.Items(0).Checked)
        f.chkCalPaperPrint.Checked = True
        f.chkAutoChangeWallpaper.Checked = True
        f.nudInterval.Value = 15
        f.btnSaveChanges.PerformClick()
        Assert.Equal(15, MySettings.Default.DesktopWallpaperChangeInterval)
        ' The log is emptied here so the counts below include only changes made from this point
        ' on.
        File.WriteAllText(StubLog, "")

        ' Change now: the picture is painted with the month calendar, saved as the program's
        ' wallpaper of the screen's size, and handed to Windows.
        f.btnChangeWallpaper.PerformClick()
        Dim painted = Path.Combine(Calendar.Data, "Wallpaper", "wallpaper.bmp")
        Assert.Equal({painted}, WallpaperSet())
        Using bmp As New Bitmap(painted)
            Assert.Equal(Screen.PrimaryScreen.Bounds.Size, bmp.Size)
            ' At least one sampled pixel must still be sky blue, so the source picture shows
            ' through the painted calendar.
            Assert.True(Count(bmp, Color.SkyBlue) > 0)
        End Using
        ' The registry keeps the source picture as OriginalWallpaper, not the painted file.
        Assert.EndsWith("sky.bmp", CStr(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("OriginalWallpaper")).ToLower())

        ' The hotkey and the middle click change it again; from the third change on, the
        ' unregistered program paints its notice band.
        GetType(frmMainForm).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {Message.Create(main.Handle, frmMainForm.WM_HOTKEY, New IntPtr(100), IntPtr.Zero)})
        ' Private handlers are called by reflection. The line above sends hotkey id 100, and this
        ' one sends a middle-button tray click.
        GetType(frmMainForm).GetMethod("TrayNotify_MouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main.TrayNotify, New MouseEventArgs(MouseButtons.Middle, 1, 0, 0, 0)})
        ' The change made from the manager, the hotkey and the middle click give three entries.
        Assert.Equal(3, WallpaperSet().Length)
        f.btnChangeWallpaper.PerformClick()
        Using bmp As New Bitmap(painted)
            Dim band = 0
            For y = 0 To bmp.Height - 1
                ' The band is looked for in the column at x = 2, down the left edge.
                If bmp.GetPixel(2, y).ToArgb() = Color.LightYellow.ToArgb() Then band += 1
            Next
            Assert.True(band > 0)
        End Using
        ' The manager is closed before the timer part, so only the main form's tick acts.
        f.Close()

        ' The timer changes it when the manager's interval has passed.
        MySettings.Default.DesktopWallpaperChangeIntervalMode = DateInterval.Minute
        MySettings.Default.DesktopWallpaperLastChange = Date.Now.AddMinutes(-10)
        ' The log is not cleared, so each tick that changes the wallpaper raises the count by one,
        ' to 4 and then to 5.
        Calendar.Tick(main.TimerDate)
        Assert.Equal(4, WallpaperSet().Length)
        MySettings.Default.DesktopWallpaperLastChange = Date.Now.AddMinutes(-20)
        Calendar.Tick(main.TimerDate)
        Assert.Equal(5, WallpaperSet().Length)
        ' Settings.Default is shared, so these are switched off to keep later tests from
        ' inheriting auto-change and printing.
        MySettings.Default.DesktopWallpaperAutoChange = False
        MySettings.Default.CalPaperPrint = False
    End Sub

    <Fact>
    Public Sub CalendarPositionIsSavedAndRepainted()
        Dim main = Calendar.Main()
        Dim picture = PictureIn("Hill")
        ' Points OriginalWallpaper at the Hill picture, which is the source to repaint from.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "OriginalWallpaper", picture)
        MySettings.Default.CalPaperPrint = True
        main.TrayStripMenuCalPaperPosition.PerformClick()
        Dim f = MyProject.Forms.frmCalPaperPosition
        f.rdoFromLeft.Checked = True
        f.nudDistance.Value = 40
        f.btnOk.PerformClick()
        Assert.True(MySettings.Default.CalPaperLeftPosition)
        Assert.Equal(40, MySettings.Default.CalPaperLeft)
        ' Pressing OK is expected to repaint the wallpaper exactly once.
        Assert.Single(WallpaperSet())
        MySettings.Default.CalPaperPrint = False
    End Sub
End Class
