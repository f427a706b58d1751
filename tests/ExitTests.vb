Imports System.IO
Imports Xunit
Imports JalaliCalendar
Imports JalaliCalendar.My

Public Class ExitTests

    <Fact>
    Public Sub ExitWhileUnregisteredResetsTheWallpaperAndSavesTheState()
        Dim main = Calendar.Main()
        Dim log = Calendar.NewStubLog()
        Dim picture = Path.Combine(Calendar.Data, "plain.bmp")
        Using b As New Bitmap(64, 48)
            b.Save(picture, Imaging.ImageFormat.Bmp)
        End Using
        ' OriginalWallpaper names the 64x48 bitmap written just before.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "OriginalWallpaper", picture)
        WallpaperChanger.numChanged = 7
        ' Forward slashes are used to check the file on the test host, while the log holds the
        ' path as the program built it.
        Dim reset = Functions.GetMeResetWallpaperPath().Replace("\", "/")
        If File.Exists(reset) Then File.Delete(reset)

        main.TrayStripMenuExit.PerformClick()

        Assert.True(main.IsDisposed)
        Assert.True(File.Exists(reset))
        Assert.Contains("user32 SystemParametersInfo 20 " & Functions.GetMeResetWallpaperPath(), File.ReadAllText(log))
        Assert.Contains("user32 UnregisterHotKey 100", File.ReadAllText(log))
        ' Exit saves the change count one above the 7 set here.
        Assert.Equal(8L, MySettings.Default.DesktopWallpaperNumChanged)
    End Sub
End Class
