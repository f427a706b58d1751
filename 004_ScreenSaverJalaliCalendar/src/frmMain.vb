' A full-screen slideshow that paints a column of Jalali calendar days over each picture. Load
' gathers image files from a folder in the settings, in found or shuffled order, sets the timer,
' loads the event table and shows the first picture. ChangePicture moves the shared index curr
' with wraparound and calls MakePicture, which fits the image onto a black bitmap and has MakeCal
' paint the day list, colouring holidays through IsHolidayEvent. Arrow keys and Timer1 step
' through the pictures, while any other key or a mouse jump closes the form.
Imports System.IO
Imports ShamsiDate = ScreenSaver_JalaliCalendar.ShamsiDate
Imports HijriDate = ScreenSaver_JalaliCalendar.HijriDate
Imports System.Collections.ObjectModel


Public Class frmMain
   ''' <summary>
   ''' Starts at -1 so that the first ChangePicture(1), called from Load, lands on index 0.
   ''' </summary>
   Dim curr As Integer = -1
   Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      ' Pairs with Cursor.Hide in Load, so the pointer comes back however the form closes.
      Cursor.Show()
   End Sub

   ''' <summary>
   ''' Only Left and Right navigate; every other key ends the slideshow.
   ''' </summary>
   Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
      If e.KeyCode = Keys.Left Then
         ChangePicture(-1)
      ElseIf e.KeyCode = Keys.Right Then
         ChangePicture(1)
      Else
         Close()
      End If
   End Sub

   Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Cursor.Hide()
      ' An empty or whitespace-only setting falls back to a folder relative to the application
      ' directory.
      If My.Settings.PicturePath.Trim = "" Then
         My.Settings.PicturePath = "Images\Wallpaper Images\"
      End If
      Dim s As String = My.Application.Info.DirectoryPath
      ' Adds the separator so that the relative path joins correctly.
      If Microsoft.VisualBasic.Right(s, 1) <> "\" Then
         s = s & "\"
      End If
      s = s & My.Settings.PicturePath
      If My.Computer.FileSystem.DirectoryExists(s) Then
         ' If the folder is missing, the list stays empty and ChangePicture draws nothing.
         Dim ff As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(s, FileIO.SearchOption.SearchAllSubDirectories, "*.jpg", "*.jpeg", "*.bmp")
         If My.Settings.ChangeMode = "تصادفی" Then
            ' The seed is the number of seconds since midnight.
            Dim rn As Random = New Random(Date.Now.Second + Date.Now.Minute * 60 + Date.Now.Hour * 3600)
            For Each f As String In ff
               ' Each file goes in at a random index in [0, Count), since the upper bound of Next
               ' is exclusive; for the first file Next(0, 0) gives 0.
               lstPictures.Items.Insert(rn.Next(0, lstPictures.Items.Count), f)
            Next
         Else
            For Each f As String In ff
               lstPictures.Items.Add(f)
            Next
         End If
      End If
      ' Intervals outside 3 to 60 seconds become 5; for example 90 gives 5000 ms and 10 gives
      ' 10000 ms.
      Timer1.Interval = IIf(My.Settings.TimeInterval > 60 Or My.Settings.TimeInterval < 3, 5, My.Settings.TimeInterval) * 1000

      ' Must run before ChangePicture, because MakeCal reads EventsData through IsHolidayEvent.
      ScreenSaver_JalaliCalendar.Events.LoadMonthEventList(ScreenSaver_JalaliCalendar.Events.EventsData)
      ChangePicture(1)
   End Sub

   Dim m_xPos As Integer
   Dim m_yPos As Integer
   Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBox.MouseMove, Me.MouseMove
      ' The first move after zero only records the position. After that, a jump of more than 3
      ' pixels closes the form. The pointer's screen position is compared, since the form being
      ' maximized under a still pointer also raises MouseMove with other client coordinates.
      If m_xPos > 0 And m_yPos > 0 And (Math.Abs(MousePosition.X - m_xPos) > 3 Or Math.Abs(MousePosition.Y - m_yPos) > 3) Then
         Me.Close()
      End If
      m_xPos = MousePosition.X
      m_yPos = MousePosition.Y
   End Sub

   ''' <summary>
   ''' Builds keys of the form prefix,month,day. Prefixes 1 and 4 use the Jalali date, 2 the Hijri
   ''' date and 3 the Gregorian theDate. It returns True on the first entry that exists, has notshow
   ''' False and is marked isholiday.
   ''' </summary>
   Private Function IsHolidayEvent(ByVal theDate As Date, ByVal jDate As ShamsiDate.JalaliDate) As Boolean
      Dim s As String = "1," & jDate.Month_.ToString & "," & jDate.Day_.ToString
      If ScreenSaver_JalaliCalendar.Events.EventsData.Contains(s) Then
         If ScreenSaver_JalaliCalendar.Events.EventsData(s).notshow = False Then
            If ScreenSaver_JalaliCalendar.Events.EventsData(s).isholiday Then
               Return True
            End If
         End If
      End If

      s = "4," & jDate.Month_.ToString & "," & jDate.Day_.ToString
      If ScreenSaver_JalaliCalendar.Events.EventsData.Contains(s) Then
         If ScreenSaver_JalaliCalendar.Events.EventsData(s).notshow = False Then
            If ScreenSaver_JalaliCalendar.Events.EventsData(s).isholiday Then
               Return True
            End If
         End If
      End If

      Dim d As HijriDate.HijriRecord = HijriDate.CalcHijriDate(theDate, "SetBySetting")

      ' On the 29th of a 29-day Hijri month the lookup uses day 31; for example month 9 gives the
      ' key "2,9,31".
      If d.Day = 29 And d.MonthLenght = 29 Then
         s = "2," & d.Month.ToString & ",31"
      Else
         s = "2," & d.Month.ToString & "," & d.Day.ToString
      End If
      If ScreenSaver_JalaliCalendar.Events.EventsData.Contains(s) Then
         If ScreenSaver_JalaliCalendar.Events.EventsData(s).notshow = False Then
            If ScreenSaver_JalaliCalendar.Events.EventsData(s).isholiday Then
               Return True
            End If
         End If
      End If

      s = "3," & theDate.Month.ToString & "," & theDate.Day.ToString
      If ScreenSaver_JalaliCalendar.Events.EventsData.Contains(s) Then
         If ScreenSaver_JalaliCalendar.Events.EventsData(s).notshow = False Then
            If ScreenSaver_JalaliCalendar.Events.EventsData(s).isholiday Then
               Return True
            End If
         End If
      End If

      Return False
   End Function

   Private Sub MakeCal(ByRef graphicTemp As Graphics)
      Dim pDate As ShamsiDate.JalaliDate = ShamsiDate.To_Hejri(DateTime.Today)
      Dim iFont As Font
      Dim theFontBrush As SolidBrush
      Dim iBrush As SolidBrush

      Dim OtherDayHeight As Integer
      Dim TodayHeight As Integer
      ' The count must be odd and between 3 and 21, otherwise 11 is used; 7 stays 7, while 8 or 25
      ' become 11.
      Dim NumOfDays As Integer = IIf(My.Settings.NOfDays < 3 Or My.Settings.NOfDays > 21 Or My.Settings.NOfDays Mod 2 = 0, 11, My.Settings.NOfDays)

      Dim iTopPosY As Integer

      ' The middle row is today: for 11 days NumOfTop is 11\2+1 = 6, so the rows cover offsets -5
      ' through +5.
      Dim NumOfTop As Integer = NumOfDays \ 2 + 1
      Dim iHolId As Boolean
      Dim txtFormat As StringFormat
      Dim theTextsFazele As Integer = 100
      Dim i As Integer

      theFontBrush = New SolidBrush(lblHoliday.ForeColor)
      Dim iTodayBrush As SolidBrush = New SolidBrush(lblToday.ForeColor)
      Dim iSecondBrush As SolidBrush = New SolidBrush(lblOtherDay.ForeColor)
      txtFormat = New StringFormat(StringFormatFlags.DirectionRightToLeft)

      ' iTopPosY is still 0 here; only the height of a sample month name matters.
      OtherDayHeight = CInt(graphicTemp.MeasureString("خرداد", lblOtherDay.Font, New PointF(50, iTopPosY), txtFormat).Height)
      TodayHeight = CInt(graphicTemp.MeasureString("خرداد", lblToday.Font, New PointF(50, iTopPosY), txtFormat).Height)

      ' Centres the block of NumOfDays-1 ordinary rows plus one today row. With height 768, rows
      ' of 30, a today row of 50 and 11 days this gives (768-350)/2 = 209.
      iTopPosY = CInt((picBox.Height - (OtherDayHeight * (NumOfDays - 1) + TodayHeight)) / 2)

      Dim currTopPos As Integer = iTopPosY
      ' Every row gets the ordinary background at OtherDayHeight; today's background is then drawn
      ' separately, centred on the full picture height.
      For i = 1 To NumOfDays
         graphicTemp.DrawImage(My.Resources.otherdayBG, picBox.Width - 310, currTopPos, My.Resources.otherdayBG.Width, OtherDayHeight)
         currTopPos = currTopPos + OtherDayHeight
      Next
      graphicTemp.DrawImage(My.Resources.todayBG, picBox.Width - 300, (picBox.Height - My.Resources.todayBG.Height) \ 2, My.Resources.todayBG.Width, My.Resources.todayBG.Height)

      For i = 1 To NumOfDays
         pDate = ShamsiDate.To_Hejri(DateAdd(DateInterval.Day, CInt(i - NumOfTop), DateTime.Today))
         ' Fridays are always holidays; other days depend on the event lookup.
         If pDate.Weekday_ = DayOfWeek_.Friday Then iHolId = True Else iHolId = IsHolidayEvent(DateAdd(DateInterval.Day, CInt(i - NumOfTop), DateTime.Today), pDate)
         If iHolId Then iBrush = theFontBrush Else iBrush = iSecondBrush
         If i = NumOfTop Then
            ' A holiday on today's row keeps the holiday colour rather than the today colour.
            If iHolId = False Then iBrush = iTodayBrush
            iFont = lblToday.Font
         Else
            iFont = lblOtherDay.Font
         End If

         graphicTemp.DrawString(ShamsiDate.Days_Name(pDate.Weekday_), iFont, iBrush, CInt(picBox.Width - theTextsFazele), CInt(iTopPosY))
         graphicTemp.DrawString(pDate.Day_.ToString, iFont, iBrush, CInt(picBox.Width - theTextsFazele - 20), CInt(iTopPosY), txtFormat)
         ' The month name shows only on the first row and on the first day of each month.
         If i = 1 Or pDate.Day_ = 1 Then
            graphicTemp.DrawString(ShamsiDate.Months_Name(pDate.Month_), iFont, iBrush, CInt(picBox.Width - theTextsFazele - 75), CInt(iTopPosY), txtFormat)
         End If
         ' Steps by the height of the font actually used, so today's row takes TodayHeight, which
         ' matches the centring above.
         iTopPosY = iTopPosY + graphicTemp.MeasureString("خرداد", iFont, New PointF(50, iTopPosY), txtFormat).Height
      Next
      theFontBrush.Dispose()
      iTodayBrush.Dispose()
      iSecondBrush.Dispose()
      txtFormat.Dispose()
   End Sub
   Private Sub MakePicture(ByVal curr As Integer)
      ' A missing or unreadable file returns early, and picBox keeps showing the previous picture.
      If My.Computer.FileSystem.FileExists(lstPictures.Items(curr)) Then
         Dim img As Image
         Try
            img = Image.FromFile(lstPictures.Items(curr))
         Catch ex As Exception
            Return
         End Try
         Dim sizeMain As Size
         sizeMain.Height = picBox.Height
         sizeMain.Width = picBox.Width
         Dim bmp As Bitmap = New Bitmap(sizeMain.Width, sizeMain.Height)
         Dim grafp As Graphics = Graphics.FromImage(bmp)
         Dim br As SolidBrush = New SolidBrush(Color.Black)
         grafp.FillRectangle(br, 0, 0, sizeMain.Width, sizeMain.Height)
         br.Dispose()
         Dim newSize As Rectangle
         Dim relation, relation1 As Single
         ' Fits the image by width unless that makes it too tall, in which case it fits by height.
         ' With a 1920x1080 box and a 1000x1000 image, width scaling gives a height of 1920 >
         ' 1080, so the image becomes 1080x1080 at X = 420.
         relation = sizeMain.Width / img.Width
         relation1 = sizeMain.Height / img.Height
         If (img.Height * relation > sizeMain.Height) Then
            newSize.Width = img.Width * relation1
            newSize.Height = sizeMain.Height
         Else
            newSize.Width = sizeMain.Width
            newSize.Height = img.Height * relation
         End If
         newSize.X = (sizeMain.Width - newSize.Width) / 2
         newSize.Y = (sizeMain.Height - newSize.Height) / 2
         grafp.DrawImage(img, newSize.X, newSize.Y, newSize.Width, newSize.Height)
         MakeCal(grafp)
         ' The old image is disposed only after the new one is assigned, so picBox never shows a
         ' disposed image.
         Dim oldImg As Image = picBox.Image
         picBox.Image = bmp
         If oldImg IsNot Nothing Then oldImg.Dispose()
         img.Dispose()
         img = Nothing
         grafp.Dispose()
         grafp = Nothing
      End If
   End Sub

   Private Sub ChangePicture(ByVal dir As Integer)
      ' With no pictures, curr stays unchanged and nothing is drawn.
      If lstPictures.Items.Count <= 0 Then Exit Sub
      If dir = 1 Then
         ' Forward past the last index wraps to 0, and backward from 0 wraps to the last index.
         If curr < lstPictures.Items.Count - 1 Then
            curr = curr + 1
         Else
            curr = 0
         End If
         ' Turning the timer off and on again restarts its interval, so a manual step gets a full
         ' display time.
         Timer1.Enabled = False
         MakePicture(curr)
         Timer1.Enabled = True
      Else
         If curr > 0 Then
            curr = curr - 1
         Else
            curr = lstPictures.Items.Count - 1
         End If
         Timer1.Enabled = False
         MakePicture(curr)
         Timer1.Enabled = True
      End If
   End Sub

   Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
      ChangePicture(1)
   End Sub
End Class
