Imports System.IO
Imports System.Xml
Imports Xunit
Imports Saver = ScreenSaver_JalaliCalendar

Public Class ScreenSaverTests

    Private ReadOnly bin As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly pictures As String = Path.Combine(bin, "Images", "Wallpaper Images")

    ''' <summary>
    ''' Each test starts with exactly two blank 400x300 pictures, no events, and the saver settings
    ''' set to the default picture folder, in-order change and an interval of 60.
    ''' </summary>
    Public Sub New()
        For Each d In {pictures, Path.Combine(bin, "Events")}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
        Directory.CreateDirectory(pictures)
        For Each n In {"a.jpg", "b.jpg"}
            Using b As New Bitmap(400, 300)
                b.Save(Path.Combine(pictures, n), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Saver.My.Settings.PicturePath = ""
        Saver.My.Settings.ChangeMode = "به ترتیب"
        Saver.My.Settings.TimeInterval = 60
    End Sub

    ''' <summary>Starts the program's Main with one switch and runs act on its form once it is open.</summary>
    Private Sub RunMain(Of T As Form)(switch As String, act As Action(Of T))
        ' Main runs its own message loop and returns only once its form closes, so the check runs
        ' from a timer on that loop; the first tick that finds a visible T stops the timer, runs
        ' act, keeps any exception and closes the form if act left it open.
        Dim failure As Exception = Nothing
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                 If f Is Nothing OrElse Not f.Visible Then Return
                                 tmr.Stop()
                                 Try
                                     act(f)
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                                 If f.Visible Then f.Close()
                             End Sub
        tmr.Start()
        Saver.MainModule.Main({switch})
        tmr.Dispose()
        ' The failure is thrown again only after Main has returned, with the original kept as
        ' inner exception.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Counts pixels whose ARGB value equals c exactly.
    ''' </summary>
    Private Shared Function CountPixels(img As Bitmap, c As Color) As Integer
        Dim n = 0
        For x = 0 To img.Width - 1
            For y = 0 To img.Height - 1
                If img.GetPixel(x, y).ToArgb() = c.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>
    ''' On a Friday today's cell is drawn in the holiday colour, so no pixel has today's colour.
    ''' </summary>
    Private Shared ReadOnly TodayIsFriday As Boolean = Date.Today.DayOfWeek = DayOfWeek.Friday

    <Fact>
    Public Sub SaverShowsThePicturesInOrderWithTheDayStrip()
        Saver.My.Settings.NOfDays = 11
        RunMain(Of Saver.frmMain)("/s",
            Sub(f)
                ' Both pictures are listed, compared as sorted full paths.
                Assert.Equal({Path.Combine(pictures, "a.jpg"), Path.Combine(pictures, "b.jpg")}, f.lstPictures.Items.Cast(Of String)().Select(Function(p) Path.GetFullPath(p)).OrderBy(Function(p) p))
                Dim first = DirectCast(f.picBox.Image, Bitmap)
                ' Eleven days always hold a Friday, drawn in the holiday colour.
                Assert.True(CountPixels(first, f.lblHoliday.ForeColor) > 0)
                Assert.Equal(Not TodayIsFriday, CountPixels(first, f.lblToday.ForeColor) > 0)
                ' Right arrow moves to the next picture, giving a new image object; Space closes
                ' the saver.
                Dialogs.PressKey(f, Keys.Right)
                Assert.NotSame(first, f.picBox.Image)
                Dialogs.PressKey(f, Keys.Space)
                Assert.False(f.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub OnlyARealPointerMoveClosesTheSaver()
        Saver.My.Settings.NOfDays = 11
        RunMain(Of Saver.frmMain)("/s",
            Sub(f)
                ' The window moving or growing under a still pointer raises MouseMove with other
                ' client coordinates.
                Mouse.Send(f, "OnMouseMove", MouseButtons.None, 10, 10)
                Mouse.Send(f.picBox, "OnMouseMove", MouseButtons.None, 300, 250)
                Assert.True(f.Visible)
                ' Moving the real cursor by (60, 40) and then raising MouseMove closes the saver,
                ' where the synthetic moves alone did not.
                Cursor.Position = Cursor.Position + New Size(60, 40)
                Application.DoEvents()
                Mouse.Send(f.picBox, "OnMouseMove", MouseButtons.None, 360, 290)
                Assert.False(f.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub HolidayEventColoursTodayInTheHolidayColour()
        Dim events = Path.Combine(bin, "Events")
        Directory.CreateDirectory(events)
        ' Calendar type 3 keyed by today's month and day, marked holiday in the date line.
        Dim key = "3," & Date.Today.Month & "," & Date.Today.Day
        File.WriteAllText(Path.Combine(events, "EventsDate.jcl"), key & ",True,False" & vbCrLf)
        File.WriteAllText(Path.Combine(events, key & ".jcl"), "holiday")
        Saver.My.Settings.NOfDays = 3
        RunMain(Of Saver.frmMain)("/s",
            Sub(f)
                Dim img = DirectCast(f.picBox.Image, Bitmap)
                ' Today's cell is drawn in the holiday colour rather than in today's colour.
                Assert.Equal(0, CountPixels(img, f.lblToday.ForeColor))
                Assert.True(CountPixels(img, f.lblHoliday.ForeColor) > 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConfigurationSavesIntoTheSettingsFileBesideTheProgram()
        RunMain(Of Saver.frmcnfg)("/c",
            Sub(f)
                ' An empty picture path shows the default folder, relative to the program.
                Assert.Equal("Images\Wallpaper Images\", f.txtPicturePath.Text)
                f.TrackBar1.Value = 12
                ' Slider position 3 is saved as 7 days, and change mode index 1 is saved as that
                ' mode's text, as the asserts below show.
                f.trcNOfDays.Value = 3
                f.cmbChangeMode.SelectedIndex = 1
                f.btnOk.PerformClick()
            End Sub)
        ' The provider reads the same XML file back and returns NOfDays as the number 7.
        Dim provider As New Saver.PortableSettingsProvider
        Dim xml As New XmlDocument
        xml.Load(Path.Combine(provider.GetAppSettingsPath(), provider.GetAppSettingsFilename()))
        Assert.Equal("12", xml.SelectSingleNode("Settings/TimeInterval").InnerText)
        Assert.Equal("7", xml.SelectSingleNode("Settings/NOfDays").InnerText)
        Assert.Equal("تصادفی", xml.SelectSingleNode("Settings/ChangeMode").InnerText)
        Dim read = provider.GetPropertyValues(Nothing, Saver.My.Settings.Properties)
        Assert.Equal(7, read("NOfDays").PropertyValue)
    End Sub
End Class
