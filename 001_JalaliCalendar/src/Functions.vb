''' <summary>
''' Shared helpers for a portable calendar application: path getters build every data location under
''' a "_data" folder beside the executable, creating folders and empty data files on first request
''' so the readers can always open them. Loaders parse delimited text files into VB Collections
''' keyed by strings (tasks and their categories, monthly events, memo days), and SaveTaskList
''' writes the task collection back in the same '|' layout that LoadTaskList reads. Per-task details
''' and attachments live in side files named after the task key, which DeleteTask removes along with
''' the collection entry. Hijri dates come either from the framework HijriCalendar or from per-year
''' adjustment files, and SetMinAndMaxDates must run before CalcHijriDate because its range guard
''' reads the bounds that sub sets. The remaining helpers load background images with built-in
''' fallbacks, fill an icon ImageList, and read or write the screen-saver registry values.
''' </summary>
Module Functions

    ''' <summary>
    ''' Each TaskRecord is rebuilt from one '|'-separated line of the task data file plus two
    ''' optional side files named after Key; every field stays a string, so dates, flags and repeat
    ''' settings are stored and handled as text.
    ''' </summary>
    Public Structure TaskRecord
        ''' <summary>
        ''' SaveTaskList writes Key as the first '|' field of each line and LoadTaskList reads it
        ''' back from there; it is also the Collection key and the base name of the details and
        ''' attachment files, so changing a key separates a task from those files.
        ''' </summary>
        Dim Key As String 'Not Saved in "_taskdata.jcl"
        Dim Title As String 'is the main subject of task
        Dim Category As String
        Dim Periority As String
        Dim StartDate As String
        Dim EndDate As String
        Dim RepeatTime As String
        Dim RepeatMode As String
        Dim EnableAlarm As String
        Dim RepeatWeekDay As String
        Dim RepeatMonthDay As String

        Dim Details As String 'not saved in "_taskdata.jcl" and saved in keyfile.jcl
        Dim Attachments As String 'not saved in "_taskdata.jcl" and saved in keyfile-attachment.jcl

    End Structure

    ''' <summary>
    ''' SaveTaskList and DeleteTask work on taskData, keyed by task Key; LoadTaskList fills
    ''' whichever collection it is given but always refills taskCategoryData, whose entries use the
    ''' category name as both key and value.
    ''' </summary>
    Public taskData As New Collection
    Public taskCategoryData As New Collection

    ''' <summary>
    ''' LoadMonthEventList has a parameter with this same name, and VB names ignore case, so inside
    ''' that method the parameter is filled, not this field.
    ''' </summary>
    Public EventsData As New Collection


    ''' <summary>
    ''' One record per line of the events date file; strKey joins the line's first three fields with
    ''' commas and serves both as the Collection key and as the name of the file holding EventText.
    ''' </summary>
    Public Structure EventRecord
        Public strKey As String
        Public Isholiday As Boolean
        Public NotShow As Boolean
        Public EventText As String
    End Structure



    ''' <summary>
    ''' Only a direct child counts: the file's parent folder and dirPath both get a trailing
    ''' backslash and are compared case-insensitively, so "C:\A\B\x.png" is in "c:\a\b" but not in
    ''' "C:\A".
    ''' </summary>
    Public Function IsInDirectory(ByVal filePath As String, ByVal dirPath As String) As Boolean
        filePath = My.Computer.FileSystem.GetParentPath(filePath)
        If Not Right(filePath, 1) = "\" Then filePath += "\"
        If Not Right(dirPath, 1) = "\" Then dirPath += "\"
        If filePath.ToLower = dirPath.ToLower Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Root for every other getter here; the result always ends in a backslash so callers append
    ''' names directly, and the folder is created on demand, so calling any getter may create
    ''' directories.
    ''' </summary>
    Public Function GetMePortableDataFolder() As String
        Dim path As String = My.Application.Info.DirectoryPath
        If Right(path, 1) = "\" Then
            path += "_data\"
        Else
            path += "\_data\"
        End If
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)

        Return path
    End Function

    Public Function GetMeSoundFolder() As String
        Dim path As String = GetMePortableDataFolder()
        path += "Sounds\"
        ' Sub-folder getters append to the data root and create their own folder too, so Sounds
        ' resolves to the executable's folder plus "_data\Sounds\".
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeRegistrationFolder() As String
        Dim path As String = GetMePortableDataFolder()
        path += "Reg\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeRegistrationDataFile() As String
        Dim path As String = GetMeRegistrationFolder() + "RegData.jcl"
        ' Data-file getters create an empty file when none exists, which lets the TextFieldParser
        ' readers and ReadAllText calls open it without their own existence check.
        If Not My.Computer.FileSystem.FileExists(path) Then My.Computer.FileSystem.WriteAllText(path, "", False)
        Return path
    End Function

    ''' <summary>
    ''' These bounds hold the default Date until SetMinAndMaxDates runs; CalcHijriDate reads them
    ''' for its range guard.
    ''' </summary>
    Public minPersianDate As Date
    Public maxPersiandate As Date
    Public minHijriDate As Date
    Public maxHijridate As Date

    Public Function GetMeCalPaperBGFolder() As String
        Dim path As String = GetMeImagesFolder() + "calpaperBG\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeCalPaperMonthBGFolder() As String
        Dim path As String = GetMeImagesFolder() + "calpaperMonthBG\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeImagesFolder() As String
        Dim path As String = GetMePortableDataFolder()
        path += "Images\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeWallpaperImagesFolder() As String
        Dim path As String = GetMeImagesFolder() + "Wallpaper Images\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    ''' <summary>
    ''' This getter and several below declare no return type, so they return Object holding the
    ''' string; callers join them with "&amp;" to build file paths.
    ''' </summary>
    Public Function GetMeWallpaperFolder()
        Dim path As String = GetMePortableDataFolder()
        path += "Wallpaper\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeWallpaperBitmapFile()
        ' Only the path is built; unlike the data-file getters, no file is created here.
        Dim path As String = GetMeWallpaperFolder() & "wallpaper.bmp"
        Return path
    End Function

    Public Function GetMeWallpaperCategoryFolder()
        Dim path As String = GetMeWallpaperFolder() & "Category\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeWallpaperCategoryDataFile()
        Dim path As String = GetMeWallpaperFolder() & "_category.jcl"
        If Not My.Computer.FileSystem.FileExists(path) Then My.Computer.FileSystem.WriteAllText(path, "", False)
        Return path
    End Function

    Public Function GetMeResetWallpaperPath() As String 'Reset Wallpaper
        ' This file sits in the system temp folder rather than under the data folder, and nothing
        ' is created here.
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.Temp
        If Right(path, 1) = "\" Then
            path += "jc-wallpaper.bmp"
        Else
            path += "\jc-wallpaper.bmp"
        End If
        Return path

    End Function

    Public Function GetMeTaskFolder()
        Dim path As String = GetMePortableDataFolder()
        path += "Task\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeTaskDataFile()
        Dim path As String = GetMeTaskFolder() & "_taskdata.jcl"
        If Not My.Computer.FileSystem.FileExists(path) Then My.Computer.FileSystem.WriteAllText(path, "", False)
        Return path
    End Function

    Public Function GetMeTaskCategoryDataFile()
        Dim path As String = GetMeTaskFolder() & "_taskcategorydata.jcl"
        If Not My.Computer.FileSystem.FileExists(path) Then My.Computer.FileSystem.WriteAllText(path, "", False)
        Return path
    End Function

    Public Function GetMeMemoFolder() As String
        Dim path As String = GetMePortableDataFolder()
        path += "Memo\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeMemoDataFile() As String
        Dim path As String = GetMeMemoFolder() + "_memodata.jcl"
        If Not My.Computer.FileSystem.FileExists(path) Then My.Computer.FileSystem.WriteAllText(path, "", False)
        Return path
    End Function

    Public Function GetMeEventsFolder()
        Dim path As String = GetMePortableDataFolder()
        path += "Events\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeEventsDateFile()
        Dim path As String = GetMeEventsFolder() & "EventsDate.jcl"
        If Not My.Computer.FileSystem.FileExists(path) Then My.Computer.FileSystem.WriteAllText(path, "", False)
        Return path
    End Function

    Public Function GetMeCitiesDataFile() As String
        Dim path As String = GetMePortableDataFolder()
        path += "cities.jcl"
        If Not My.Computer.FileSystem.FileExists(path) Then My.Computer.FileSystem.WriteAllText(path, "", False)
        Return path
    End Function

    Public Function GetMeScreenSaverPath() As String
        Dim path As String = GetMePortableDataFolder()
        path += "JalaliCalendar ScreenSaver.scr"
        ' InstallScreenSaver writes this exact string to the registry and IsActiveScreenSaver
        ' compares against it, so both depend on this getter; on Windows the separator is a
        ' backslash, so the Replace leaves the string as built.
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Public Function GetMeAdjustHijriFolder() As String
        Dim path As String = GetMePortableDataFolder()
        path += "AdjustHijri\"
        If Not My.Computer.FileSystem.DirectoryExists(path) Then My.Computer.FileSystem.CreateDirectory(path)
        Return path
    End Function

    Public Function GetMeHelpPath() As String
        Dim path As String = GetMePortableDataFolder()
        path += "DateConvertor\index.htm"
        Return path
    End Function

    Public Function GetMeDateConvertorPath() As String
        Dim path As String = GetMePortableDataFolder()
        path += "DateConvertor\DateConvertor.exe"
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Public Function GetMeEventsEditorPath() As String
        Dim path As String = GetMePortableDataFolder()
        path += "EditEvents.exe"
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Public Function GetRegistrationKey() As String
        Try
            ' Returns the file's whole text; any read error gives an empty string instead of an
            ' exception.
            Return My.Computer.FileSystem.ReadAllText(GetMeRegistrationDataFile)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function SaveRegistrationKey(strRegKey As String) As Boolean
        Try
            ' The file is overwritten, not appended to; the Boolean reports only whether the write
            ' threw.
            My.Computer.FileSystem.WriteAllText(GetMeRegistrationDataFile, strRegKey, False)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The file is read whole, through the file system's own path handling, and not kept open.
    ''' </summary>
    Public Function ReadImageFile(filePath As String) As Image
        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(filePath)))
    End Function

    Public Function GetMeCalPaperBG(strFileName As String) As Image
        Dim folderPath As String = GetMeCalPaperBGFolder()
        Dim filePath As String
        Dim images As ObjectModel.ReadOnlyCollection(Of String)
        ' With the setting "Random", strFileName is ignored and a top-level .png from the
        ' background folder is picked; an empty folder or any load error returns the built-in
        ' DesktopBackgroundBG image.
        If My.Settings.CalPaperBG = "Random" Then
            ' SearchTopLevelOnly with "*.png" skips sub-folders and every other image type.
            images = My.Computer.FileSystem.GetFiles(folderPath, FileIO.SearchOption.SearchTopLevelOnly, "*.png")
            If images.Count <= 0 Then Return My.Resources.DesktopBackgroundBG
            ' The seed is the seconds since midnight rounded to an integer, so calls within the
            ' same rounded second with the same file count pick the same index; Next(0, Count)
            ' yields 0 to Count - 1.
            Dim useThis As New Random(CInt(DateAndTime.Timer))
            filePath = images.Item(useThis.Next(0, images.Count))
        Else
            filePath = strFileName
        End If
        Try
            Dim returnImage As Image = ReadImageFile(filePath)
            Return returnImage
        Catch ex As Exception
            Return My.Resources.DesktopBackgroundBG
        End Try
    End Function

    ''' <summary>
    ''' Same selection as GetMeCalPaperBG but with the month-background folder and setting; an empty
    ''' folder in random mode returns DesktopBackgroundBG, while a failed load returns
    ''' CalpaperMonthcalBG01.
    ''' </summary>
    Public Function GetMeCalPaperMonthBG(strFileName As String) As Image
        Dim folderPath As String = GetMeCalPaperMonthBGFolder()
        Dim filePath As String
        Dim images As ObjectModel.ReadOnlyCollection(Of String)
        If My.Settings.CalPaperMonthBG = "Random" Then
            images = My.Computer.FileSystem.GetFiles(folderPath, FileIO.SearchOption.SearchTopLevelOnly, "*.png")
            If images.Count <= 0 Then Return My.Resources.DesktopBackgroundBG
            Dim useThis As New Random(CInt(DateAndTime.Timer))
            filePath = images.Item(useThis.Next(0, images.Count))
        Else
            filePath = strFileName
        End If
        Try
            Dim returnImage As Image = ReadImageFile(filePath)
            Return returnImage
        Catch ex As Exception
            Return My.Resources.CalpaperMonthcalBG01
        End Try
    End Function


    ''' <summary>
    ''' Until this runs the four bounds hold the default Date, and CalcHijriDate's second guard then
    ''' sees a negative year difference and returns an all-zero record for every date.
    ''' </summary>
    Public Sub SetMinAndMaxDates()
        Dim persianCal As New Globalization.PersianCalendar
        Dim hijriCal As New Globalization.HijriCalendar
        minPersianDate = persianCal.MinSupportedDateTime
        maxPersiandate = persianCal.MaxSupportedDateTime
        minHijriDate = hijriCal.MinSupportedDateTime
        maxHijridate = hijriCal.MaxSupportedDateTime
    End Sub

    ''' <summary>
    ''' The target is cleared before reading, so its earlier contents are gone even if no line
    ''' parses; each line carries three key fields, then the holiday and hide flags.
    ''' </summary>
    Public Sub LoadMonthEventList(ByRef EventsData As Collection)
        Dim evFile As String = GetMeEventsDateFile()
        Dim evFolder As String = GetMeEventsFolder()

        If Not My.Computer.FileSystem.FileExists(evFile) Then Exit Sub

        EventsData.Clear()
        ' In delimited mode the parser honours quoted fields by default, so a quoted field may
        ' itself contain a comma.
        Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(evFile)

        Try
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            Dim currentRecord As String()
            Dim evRecord As EventRecord
            While Not MyReader.EndOfData
                Try
                    currentRecord = MyReader.ReadFields()
                    evRecord.strKey = currentRecord(0) + "," + currentRecord(1) + "," + currentRecord(2)
                    ' The text fields are converted to Boolean implicitly. A value that does not
                    ' convert, missing fields or a missing text file skip the line.
                    evRecord.Isholiday = currentRecord(3)
                    evRecord.NotShow = currentRecord(4)
                    ' The text comes from a side file named after the key, e.g. the line
                    ' "1,2,3,True,False" reads "1,2,3.jcl" from the events folder; the record is
                    ' stored only once this read succeeds.
                    evRecord.EventText = My.Computer.FileSystem.ReadAllText(evFolder + evRecord.strKey + ".jcl")
                    ' Collection.Add throws on a duplicate key, so the old entry is removed first
                    ' and the last line for a key wins.
                    If EventsData.Contains(evRecord.strKey) Then EventsData.Remove(evRecord.strKey)
                    EventsData.Add(evRecord, evRecord.strKey)
                Catch ex As _
                    Microsoft.VisualBasic.FileIO.MalformedLineException
                Catch ex As IndexOutOfRangeException
                Catch ex As InvalidCastException
                Catch ex As System.IO.FileNotFoundException
                End Try
            End While

        Finally
            ' Dispose releases the file handle even when an exception not caught inside the loop
            ' leaves it.
            If Not MyReader Is Nothing Then
                MyReader.Dispose()
            End If

        End Try

    End Sub


    ''' <summary>
    ''' Icons are added under fixed key names so they can be fetched by name; the three priority
    ''' keys are exactly the values LoadTaskList converts older priority words into, so renaming one
    ''' here breaks that match.
    ''' </summary>
    Public Sub AddImagesToImageList(ByRef imgL As ImageList)
        imgL.Images.Clear()

        imgL.Images.Add("هشدار", My.Resources.taskIcon_alert)
        imgL.Images.Add("هنر", My.Resources.taskIcon_Art)
        imgL.Images.Add("آتش", My.Resources.taskIcon_Burn)
        imgL.Images.Add("خرید", My.Resources.taskIcon_buy)
        imgL.Images.Add("ماشین حساب", My.Resources.taskIcon_calc)
        imgL.Images.Add("دوربین", My.Resources.taskIcon_camera)
        imgL.Images.Add("Category", My.Resources.taskIcon_Category)
        imgL.Images.Add("سی دی", My.Resources.taskIcon_CD)
        imgL.Images.Add("گفتگو", My.Resources.taskIcon_Chat)
        imgL.Images.Add("قهوه", My.Resources.taskIcon_Coffee)
        imgL.Images.Add("دلار", My.Resources.taskIcon_dollar)
        imgL.Images.Add("صورتک غمگین", My.Resources.taskIcon_Emo_Sad)
        imgL.Images.Add("صورتک خندان", My.Resources.taskIcon_Emo_Smile)
        imgL.Images.Add("فکس", My.Resources.taskIcon_fax)
        imgL.Images.Add("زن", My.Resources.taskIcon_Female)
        imgL.Images.Add("فیلم", My.Resources.taskIcon_Film)
        imgL.Images.Add("غذا", My.Resources.taskIcon_food)
        imgL.Images.Add("ممنوع", My.Resources.taskIcon_Forbiden)
        imgL.Images.Add("بازی", My.Resources.taskIcon_game)
        imgL.Images.Add("کمک", My.Resources.taskIcon_Help)
        imgL.Images.Add("خانه", My.Resources.taskIcon_home)
        imgL.Images.Add("اطلاعات", My.Resources.taskIcon_info)
        imgL.Images.Add("سفر", My.Resources.taskIcon_Journal)
        imgL.Images.Add("کلید", My.Resources.taskIcon_Key)
        imgL.Images.Add("گزارش", My.Resources.taskIcon_Log)
        imgL.Images.Add("عشق", My.Resources.taskIcon_Love)
        imgL.Images.Add("نامه", My.Resources.taskIcon_Mail)
        imgL.Images.Add("مرد", My.Resources.taskIcon_Male)
        imgL.Images.Add("جلسه", My.Resources.taskIcon_Meeting)
        imgL.Images.Add("یادداشت", My.Resources.taskIcon_Memo)
        imgL.Images.Add("موبایل", My.Resources.taskIcon_mobile)
        imgL.Images.Add("موسیقی", My.Resources.taskIcon_Music)
        imgL.Images.Add("رد", My.Resources.taskIcon_No)
        imgL.Images.Add("کارخانه", My.Resources.taskIcon_Officce)
        imgL.Images.Add("قبول", My.Resources.taskIcon_ok)
        imgL.Images.Add("سازمان", My.Resources.taskIcon_Oranization)
        imgL.Images.Add("مهم", My.Resources.taskIcon_Pe_Hight)
        imgL.Images.Add("مهم نیست", My.Resources.taskIcon_Pe_Low)
        imgL.Images.Add("اهمیت متوسط", My.Resources.taskIcon_Pe_Medium)
        imgL.Images.Add("خیلی مهم", My.Resources.taskIcon_Pe_Very_Hight)
        imgL.Images.Add("خیلی مهم نیست", My.Resources.taskIcon_Pe_Very_Low)
        imgL.Images.Add("تلفن", My.Resources.taskIcon_Phone)
        imgL.Images.Add("عکس", My.Resources.taskIcon_Picture)
        imgL.Images.Add("چاپ", My.Resources.taskIcon_Printer)
        imgL.Images.Add("جستجو", My.Resources.taskIcon_Search)
        imgL.Images.Add("ستاره", My.Resources.taskIcon_Star)
        imgL.Images.Add("مطالعه", My.Resources.taskIcon_Study)
        imgL.Images.Add("ساعت", My.Resources.taskIcon_time)
        imgL.Images.Add("تعمیر", My.Resources.taskIcon_Tool)
        imgL.Images.Add("تلویزیون", My.Resources.taskIcon_TV)
        imgL.Images.Add("اینترنت", My.Resources.taskIcon_web)

    End Sub

    ''' <summary>
    ''' Collects the memo keys "year-month-day" of one month; the year and month fields must equal
    ''' the integers' plain text, so jalaliMonth 5 matches a month field "5" but not "05".
    ''' </summary>
    Public Sub ReadMemoData(ByRef MemoData As Collection, ByVal jalaliYear As Integer, ByVal jalaliMonth As Integer)
        Dim memoFile As String = GetMeMemoDataFile()
        If Not My.Computer.FileSystem.FileExists(memoFile) Then Exit Sub

        MemoData.Clear()
        Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(memoFile)

        Try
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters("-")
            Dim currentRecord As String()
            Dim strKey As String
            While Not MyReader.EndOfData
                Try
                    currentRecord = MyReader.ReadFields()
                    strKey = currentRecord(0) + "-" + currentRecord(1) + "-" + currentRecord(2)
                    If (currentRecord(0) + "-" + currentRecord(1)) = (jalaliYear.ToString + "-" + jalaliMonth.ToString) Then
                        ' Key and value are the same string, and a day listed twice is added only
                        ' once.
                        If Not MemoData.Contains(strKey) Then MemoData.Add(strKey, strKey)
                    End If
                Catch ex As _
                    Microsoft.VisualBasic.FileIO.MalformedLineException
                End Try
            End While

        Finally
            If Not MyReader Is Nothing Then
                MyReader.Dispose()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' The parameter hides the module's taskData because VB names ignore case, so a caller passing
    ''' another collection leaves taskData untouched; taskCategoryData is always the module field.
    ''' </summary>
    Public Sub LoadTaskList(Taskdata As Collection)

        Dim datafile As String = GetMeTaskDataFile()
        Dim folder As String = GetMeTaskFolder()

        Taskdata.Clear()
        taskCategoryData.Clear()
        Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(datafile)

        Try
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters("|")
            ' Quotes are taken literally, so a quote mark inside a title survives the save and
            ' reload round trip.
            MyReader.HasFieldsEnclosedInQuotes = False
            Dim currentRecord As String()
            ' task is declared once and reused; TaskRecord is a structure, so Add stores a copy,
            ' and Details and Attachments are set on both branches, so nothing carries over from
            ' the previous line.
            Dim task As New TaskRecord()
            Dim tempTitle() As String
            Dim tempTitle2 As String

            Dim cate As String
            Dim peri As String

            While Not MyReader.EndOfData

                Try
                    currentRecord = MyReader.ReadFields()
                    ' When a key repeats, the first line is kept and later ones are skipped.
                    If Not Taskdata.Contains(currentRecord(0)) Then

                        task.Key = currentRecord(0)

                        ' The second field packs Title/Category/Priority: one part gives a title
                        ' only, two add a category, three add the priority, and any other count
                        ' leaves title "-", empty category and the default priority, so a saved
                        ' title "a/b" reloads as "-".
                        tempTitle = Split(currentRecord(1), "/")
                        tempTitle2 = "-"
                        cate = ""
                        peri = "بالا"
                        If tempTitle.GetLength(0) = 1 Then
                            tempTitle2 = tempTitle(0)
                        ElseIf tempTitle.GetLength(0) = 2 Then
                            tempTitle2 = tempTitle(0)
                            cate = tempTitle(1)
                        ElseIf tempTitle.GetLength(0) = 3 Then
                            tempTitle2 = tempTitle(0)
                            cate = tempTitle(1)
                            peri = tempTitle(2)
                        End If
                        ' The three older priority words are turned into the image-list key names
                        ' from AddImagesToImageList; values already in that form pass through
                        ' unchanged, and the default word is converted like any other.
                        If peri = "بالا" Then
                            peri = "مهم"
                        End If
                        If peri = "پایین" Then
                            peri = "مهم نیست"
                        End If
                        If peri = "متوسط" Then
                            peri = "اهمیت متوسط"
                        End If
                        task.Title = tempTitle2
                        task.Category = cate
                        task.Periority = peri

                        ' The indexes must mirror SaveTaskList: index 4 is RepeatMode and 5 is
                        ' RepeatTime, the reverse of their declaration order in TaskRecord.
                        task.StartDate = currentRecord(2)
                        task.EndDate = currentRecord(3)
                        task.RepeatMode = currentRecord(4)
                        task.RepeatTime = currentRecord(5)
                        task.EnableAlarm = currentRecord(6)
                        task.RepeatWeekDay = currentRecord(7)
                        task.RepeatMonthDay = currentRecord(8)

                        ' Details and Attachments come from "<key>.jcl" and "<key>-attachment.jcl"
                        ' in the task folder; a missing file gives an empty string.
                        Dim taskfile As String = folder + task.Key + ".jcl"
                        If My.Computer.FileSystem.FileExists(taskfile) Then

                            task.Details = My.Computer.FileSystem.ReadAllText(taskfile)

                        Else : task.Details = ""
                        End If

                        taskfile = folder + task.Key + "-attachment.jcl"
                        If My.Computer.FileSystem.FileExists(taskfile) Then

                            task.Attachments = My.Computer.FileSystem.ReadAllText(taskfile)

                        Else : task.Attachments = ""
                        End If

                        Taskdata.Add(task, task.Key)

                    End If


                Catch ex As _
                    Microsoft.VisualBasic.FileIO.MalformedLineException

                End Try
            End While

        Finally
            If Not MyReader Is Nothing Then
                MyReader.Dispose()
            End If

        End Try

        datafile = GetMeTaskCategoryDataFile()
        ' The category file is split on "/" as well as by line, so one line can hold several
        ' names; blank entries are dropped and a name already present is skipped.
        Dim MyReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(datafile)
        Try
            MyReader2.TextFieldType = FileIO.FieldType.Delimited
            MyReader2.SetDelimiters("/")

            Dim currentRecord2() As String
            Dim tempCate As String
            While Not MyReader2.EndOfData

                Try
                    currentRecord2 = MyReader2.ReadFields()
                    For Each tempCate In currentRecord2
                        If Not tempCate.Trim = "" Then
                            If Not taskCategoryData.Contains(tempCate) Then taskCategoryData.Add(tempCate, tempCate)
                        End If
                    Next
                Catch ex As _
                    Microsoft.VisualBasic.FileIO.MalformedLineException

                End Try
            End While

        Finally
            If Not MyReader2 Is Nothing Then
                MyReader2.Dispose()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Always writes the module's taskData and taskCategoryData, whatever collection LoadTaskList
    ''' was given; Details and Attachments are not written here and exist only in their side files.
    ''' </summary>
    Public Sub SaveTaskList()

        Dim datafile As String = GetMeTaskDataFile()

        ' The file is truncated first and then appended to one line per task, each append
        ' reopening it.
        My.Computer.FileSystem.WriteAllText(datafile, "", False)
        Dim str As String
        Dim task As TaskRecord
        Dim count As Integer = taskData.Count

        ' Collection indexes start at 1, so the loop runs from 1 to Count; an empty collection
        ' leaves an empty file.
        For i = 1 To count Step 1
            task = CType(taskData(i), TaskRecord)
            str = task.Key
            ' Nothing is escaped: a "|" in any field shifts the fields when LoadTaskList reads the
            ' line back, and a "/" in Title or Category changes the part count it splits on.
            str += "|" + task.Title + "/" + task.Category + "/" + task.Periority
            str += "|" + task.StartDate
            str += "|" + task.EndDate
            str += "|" + task.RepeatMode
            str += "|" + task.RepeatTime
            str += "|" + task.EnableAlarm
            str += "|" + task.RepeatWeekDay
            str += "|" + task.RepeatMonthDay

            str += vbCrLf
            My.Computer.FileSystem.WriteAllText(datafile, str, True)
        Next


        ' Categories are written one per line, and LoadTaskList also splits lines on "/", so a
        ' name containing "/" comes back as several names.
        datafile = GetMeTaskCategoryDataFile()

        My.Computer.FileSystem.WriteAllText(datafile, "", False)
        Dim str2 As String
        Dim cate As String
        Dim count2 As Integer = taskCategoryData.Count

        For i = 1 To count2 Step 1
            cate = CType(taskCategoryData(i), String)
            str2 = cate + vbCrLf
            My.Computer.FileSystem.WriteAllText(datafile, str2, True)
        Next

    End Sub

    ''' <summary>
    ''' Removes the task from taskData and deletes its two side files, ignoring delete errors; the
    ''' task data file is not rewritten, so SaveTaskList must run for the removal to persist. An
    ''' absent key returns False and touches no file.
    ''' </summary>
    Public Function DeleteTask(ByVal taskKey As String) As Boolean

        If taskData.Contains(taskKey) Then
            taskData.Remove(taskKey)

            Dim file As String = GetMeTaskFolder() & taskKey + ".jcl"
            If My.Computer.FileSystem.FileExists(file) Then
                Try
                    My.Computer.FileSystem.DeleteFile(file)
                Catch ex As Exception

                End Try
            End If

            file = GetMeTaskFolder() & taskKey + "-attachment.jcl"
            If My.Computer.FileSystem.FileExists(file) Then
                Try
                    My.Computer.FileSystem.DeleteFile(file)
                Catch ex1 As Exception

                End Try
            End If

            Return True

        Else : Return False
        End If

    End Function

    Public Structure AlarmRecord
        Public Time As Date
        Public Title As String
        Public Details As String
        Public Type As String
        Public Shown As Boolean
        Public Attachment As String
        Public Key As String
    End Structure

    ''' <summary>
    ''' Decides on the first of Year_, Month_ and Day_ that differs; no calendar conversion is
    ''' involved, so only those three fields matter.
    ''' </summary>
    Private Function CompareDate(ByVal Date1 As ShamsiDate.JalaliDate, ByVal date2 As ShamsiDate.JalaliDate) As Integer

        'Returns -1 If Date1 < Date2 
        'Returns 0 If Date1 = Date2 
        'Returns 1 If Date1 > Date2 
        If Not Date1.Year_ = date2.Year_ Then
            Return Math.Sign(Date1.Year_ - date2.Year_)
        ElseIf Not Date1.Month_ = date2.Month_ Then
            Return Math.Sign(Date1.Month_ - date2.Month_)
        ElseIf Not Date1.Day_ = date2.Day_ Then
            Return Math.Sign(Date1.Day_ - date2.Day_)
        Else : Return 0
        End If

    End Function

    Public Function BetweenDate(ByVal startDate As ShamsiDate.JalaliDate, ByVal theDate As ShamsiDate.JalaliDate, ByVal endDate As ShamsiDate.JalaliDate) As Boolean
        ' Both ends are inclusive: theDate equal to startDate or endDate compares as 0 and passes,
        ' while a startDate after endDate lets no date pass.
        If CompareDate(theDate, startDate) >= 0 And CompareDate(theDate, endDate) <= 0 Then
            Return True
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Sets the screen saver active and points it at this program's .scr under HKCU\Control
    ''' Panel\Desktop; if the key is missing OpenSubKey returns Nothing, the call on it throws and
    ''' False is returned. If the second write fails, the first value stays written.
    ''' </summary>
    Public Function InstallScreenSaver() As Boolean
        Dim ScreensaverPath As String = GetMeScreenSaverPath()
        Try
            Dim data As Microsoft.Win32.RegistryKey
            data = My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
            data.SetValue("ScreenSaveActive", "1")
            data.Close()

            data = My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
            data.SetValue("SCRNSAVE.EXE", ScreensaverPath)
            data.Close()

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' An absent ScreenSaveActive value is read as "1"; the saver counts as active only when that
    ''' flag is "1" and the configured path equals GetMeScreenSaverPath ignoring case, and any
    ''' registry error gives False.
    ''' </summary>
    Public Function IsActiveScreenSaver() As Boolean
        Dim ScreensaverPath As String = GetMeScreenSaverPath()
        Try
            Dim data2 As Microsoft.Win32.RegistryKey
            data2 = My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", False)
            Dim value1 As String = data2.GetValue("ScreenSaveActive", "1")
            data2.Close()

            data2 = My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", False)
            Dim value2 As String = data2.GetValue("SCRNSAVE.EXE", "")
            data2.Close()

            If value1 = "1" And value2.ToLower = ScreensaverPath.ToLower Then
                Return True
            Else : Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' A record left as New, with Year, Month and Day of 0, is what CalcHijriDate returns for dates
    ''' near the supported bounds or an unknown adjustMode; MonthLenght is the day count of that
    ''' Hijri month.
    ''' </summary>
    Public Structure HijriRecord
        Public Year As Integer
        Public Month As Integer
        Public Day As Integer
        Public MonthLenght As Integer
    End Structure

    Public Structure SkinData
        Dim EnName As String
        Dim FaName As String
        Dim VersionNumber As String
        Dim CreatorName As String
        Dim CreatorURL As String
        Dim Transparent As Boolean
        Dim TransparentColor As Color
        Dim Width As Integer

        Dim hasTitleImage As Boolean
        Dim TitleImageLayout As Byte
        Dim TitleFontColor As Color
        Dim TiTleBackColor As Color
        Dim TitleHeight As Integer
        Dim TitleFont As Font

        Dim hasBodyImage As Boolean
        Dim BodyImageLayout As Byte
        Dim BodyFontColor As Color
        Dim BodyBackColor As Color
        Dim BodyFont As Font

        Dim hasFooterImage As Boolean
        Dim FooterImageLayout As Byte
        Dim FooterBackColor As Color
        Dim FooterHeight As Integer
    End Structure

    Public currentSkin As SkinData

    Public Function CalcHijriDate(ByVal theDate As Date, Optional ByVal adjustMode As String = "SetBySetting") As HijriRecord
        Dim result As New HijriRecord

        ' DateDiff by years counts year boundaries crossed, so a date whose year is at most one
        ' after minHijriDate's, or at most one before maxHijridate's, returns the zero record and
        ' keeps the calendar calls away from the supported edges.
        If DateDiff(DateInterval.Year, minHijriDate, theDate) <= 1 Then Return result
        If DateDiff(DateInterval.Year, theDate, maxHijridate) <= 1 Then Return result

        ' "SetBySetting" tries the adjustment file when HijriAdjustFileMode is on and falls back
        ' to the framework calendar when that fails; "WindowsDefault" always uses the calendar;
        ' any other string returns the zero record.
        Select Case adjustMode

            Case Is = "SetBySetting"

                If My.Settings.HijriAdjustFileMode = True Then
                    Dim Success As Boolean
                    result = CalcAdjustHijriDate(theDate, Success)
                    If Success = True Then
                        Return result
                    Else : result = CalcDefaultHijridate(theDate)
                    End If

                Else : result = CalcDefaultHijridate(theDate)
                End If

            Case Is = "WindowsDefault"

                result = CalcDefaultHijridate(theDate)

        End Select

        Return result

    End Function

    Private Function CalcDefaultHijridate(ByVal theDate As Date) As HijriRecord
        Dim result As New HijriRecord
        Dim HijriCal As New Globalization.HijriCalendar
        ' HijriAdjustment shifts the result by whole days taken from the settings; the framework
        ' accepts only -2 to 2 and throws otherwise.
        HijriCal.HijriAdjustment = My.Settings.HijriAdjust
        result.Day = HijriCal.GetDayOfMonth(theDate)
        result.Month = HijriCal.GetMonth(theDate)
        result.Year = HijriCal.GetYear(theDate)
        ' The length is asked of the computed Hijri year and month, so it is 29 or 30.
        result.MonthLenght = HijriCal.GetDaysInMonth(result.Year, result.Month)
        Return result
    End Function

    ''' <summary>
    ''' Reads AdjustHijri&lt;PersianYear&gt;.jcl, where each line is "HijriYear/HijriMonth=start
    ''' date" in a form CDate parses, listed in order; each consecutive pair of lines defines one
    ''' Hijri month whose length is the day gap between the two starts.
    ''' </summary>
    Private Function CalcAdjustHijriDate(ByVal theDate As Date, ByRef Success As Boolean) As HijriRecord
        Success = False
        Dim result As New HijriRecord
        Dim persianCal1 As New Globalization.PersianCalendar()
        Dim persianYear As Integer = persianCal1.GetYear(theDate)

        Dim filePath As String = GetMeAdjustHijriFolder() + "AdjustHijri" + persianYear.ToString + ".jcl"
        Dim line, line2 As String
        Dim startPersian, endPersian As Date
        Dim startHijri, endHijri As String()
        Dim baseDate As Integer
        Dim Targetfound As Boolean = False
        Dim HijriMonth As String()

        If My.Computer.FileSystem.FileExists(filePath) Then
            Dim str() As String = Split(My.Computer.FileSystem.ReadAllText(filePath), vbCrLf)
            ' The Try wraps the whole loop, so a line without "=", a date CDate rejects or a
            ' non-numeric Hijri year or month ends the scan, and the result then depends only on
            ' whether a match came first.
            Try
                ' theDate on a start date gives Day 1; strictly inside a pair gives the offset
                ' plus 1, e.g. a 30-day pair with theDate 5 days after its start yields Day 6 and
                ' MonthLenght 30; theDate on the last line's start matches only in the final pair
                ' and takes that pair's length.
                For i = 0 To str.GetLength(0) - 2
                    line = str(i)
                    line2 = str(i + 1)
                    startHijri = Split(line, "=")
                    startPersian = CDate(startHijri(1))
                    endHijri = Split(line2, "=")
                    endPersian = CDate(endHijri(1))
                    baseDate = DateAndTime.DateDiff(DateInterval.Day, startPersian, theDate)
                    If baseDate = 0 Then
                        HijriMonth = Split(startHijri(0), "/")
                        result.Year = CInt(HijriMonth(0))
                        result.Month = CInt(HijriMonth(1))
                        result.Day = 1
                        result.MonthLenght = DateAndTime.DateDiff(DateInterval.Day, startPersian, endPersian)
                        Targetfound = True
                        Exit For
                    ElseIf i = str.GetLength(0) - 2 AndAlso DateAndTime.DateDiff(DateInterval.Day, endPersian, theDate) = 0 Then
                        HijriMonth = Split(endHijri(0), "/")
                        result.Year = CInt(HijriMonth(0))
                        result.Month = CInt(HijriMonth(1))
                        result.Day = 1
                        result.MonthLenght = DateAndTime.DateDiff(DateInterval.Day, startPersian, endPersian)
                        Targetfound = True
                        Exit For
                    ElseIf baseDate > 0 And baseDate < DateAndTime.DateDiff(DateInterval.Day, startPersian, endPersian) Then
                        HijriMonth = Split(startHijri(0), "/")
                        result.Year = CInt(HijriMonth(0))
                        result.Month = CInt(HijriMonth(1))
                        result.Day = baseDate + 1
                        result.MonthLenght = DateAndTime.DateDiff(DateInterval.Day, startPersian, endPersian)
                        Targetfound = True
                        Exit For
                    End If
                Next
            Catch ex As Exception

            End Try

            ' The caller treats False as a signal to use CalcDefaultHijridate; a missing file for
            ' that Persian year also gives False.
            If Targetfound = True Then
                Success = True
                Return result
            Else : Success = False
                Return result
            End If

        Else : Success = False
            Return result
        End If

    End Function

End Module
