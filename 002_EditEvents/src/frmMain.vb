' Edits calendar events stored as files in an Events folder beside the application, each event
' keyed by calendar type, month and day. The form loads an index file into the in-memory
' EventsData collection and keeps the combo boxes, text box and check boxes in step with the
' record for the selected key. Saving writes the event's text to its own file and rewrites the
' index from EventsData; deleting removes both. The search lists matching events grouped by
' calendar type. frmMain_Load sets the folder and file paths, which every other method relies on.
Imports Microsoft.VisualBasic.FileIO

Public Class frmMain

    ' Load the event data, if any is missing or new events are added, add them to EventsData
    Private EventsData As New Collection
    ''' <summary>
    ''' One event as held in EventsData; Details lives in its own file and is not written to the
    ''' index.
    ''' </summary>
    Private Structure EventRecord
        ''' <summary>
        ''' Also the Collection key and the event file name, e.g. "1,3,10" for calendar type 1,
        ''' month 3, day 10.
        ''' </summary>
        Dim strKey As String    ' month,day
        Dim Isholiday As Boolean
        Dim NotShow As Boolean
        Dim Details As String
    End Structure
    ''' <summary>
    ''' Application folder plus "Events\" with a trailing separator, so a key can be appended
    ''' directly to form a file path.
    ''' </summary>
    Private strEventFolder As String
    Private strEventsDataPath As String

    ''' <summary>
    ''' Rebuilds EventsData from the index file, whose lines read "type,month,day,holiday,notshow",
    ''' and pulls each event's text from "&lt;key&gt;.jcl". Without an index file the collection is
    ''' left as it was.
    ''' </summary>
    Private Sub LoadEventsList()


        If Not My.Computer.FileSystem.FileExists(strEventsDataPath) Then Exit Sub

        EventsData.Clear()

        ' Open and process the event list
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(strEventsDataPath)
            Dim currentRow As String()
            ' Tell the parser that the fields are delimited
            MyReader.TextFieldType = FieldType.Delimited
            ' Tell the parser that the delimiter to use is the `,`
            MyReader.SetDelimiters(",")
            ' Loop through the parser

            While Not MyReader.EndOfData
                Dim OneEvent As EventRecord
                Try
                    '  Read data into global var EventsData
                    currentRow = MyReader.ReadFields()
                    ' Fields 0 to 2 rejoin into the key; a line with fewer than five fields throws
                    ' IndexOutOfRangeException and is skipped.
                    OneEvent.strKey = currentRow(0) & "," & currentRow(1) & "," & currentRow(2)
                    ' Fields must convert with CType, such as "True" or "False" as written by
                    ' SaveEventsList, or the line is skipped.
                    OneEvent.Isholiday = CType(currentRow(3), Boolean)
                    OneEvent.NotShow = CType(currentRow(4), Boolean)

                    ' A repeated key in the index lets the later line replace the earlier one,
                    ' since Collection.Add fails on an existing key.
                    If EventsData.Contains(OneEvent.strKey) Then EventsData.Remove(OneEvent.strKey)

                    '   Read the event file and put its text into OneEvent.Details
                    OneEvent.Details = ""
                    ' A missing event file still yields a record, with empty Details.
                    If My.Computer.FileSystem.FileExists(strEventFolder & OneEvent.strKey & ".jcl") Then
                        OneEvent.Details = My.Computer.FileSystem.ReadAllText(strEventFolder & OneEvent.strKey & ".jcl")
                    End If
                    '   Pass EVent one to global EVents Data
                    EventsData.Add(OneEvent, OneEvent.strKey)

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' Unparseable, short or non-boolean lines are dropped silently so one bad line
                    ' does not stop the load.
                    Continue While
                Catch ex As IndexOutOfRangeException
                    Continue While
                Catch ex As InvalidCastException
                    Continue While
                End Try
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Rewrites the whole index from EventsData in collection order, one line per record, with
    ''' booleans as "True" or "False" so LoadEventsList can convert them back.
    ''' </summary>
    Private Sub SaveEventsList()
        ' When records are added or modified
        ' Save whole list to the events data file

        ' Write Empty to the events data file
        My.Computer.FileSystem.WriteAllText(strEventsDataPath, "", False)
        Dim EventsRecord As String = ""

        ' Use a For Each to collect the data
        For Each EventRecord As EventRecord In EventsData
            EventsRecord = EventsRecord & EventRecord.strKey & "," & EventRecord.Isholiday.ToString & "," & EventRecord.NotShow.ToString & vbCrLf
        Next
        ' Write EventRecord to File()
        My.Computer.FileSystem.WriteAllText(strEventsDataPath, EventsRecord, False)

    End Sub

    ''' <summary>
    ''' Clears the editor, then fills it from the record whose key matches the three combo indexes,
    ''' each plus one.
    ''' </summary>
    Private Sub LoadAnEvent()

        txtEventText.Text = ""
        chkHoliday.Checked = False
        chkShowInCal.Checked = False

        ' SelectedIndex 2 on the month combo and 9 on the day combo give "…,3,10"; with no
        ' selection (-1) a part becomes 0 and matches nothing.
        Dim strIndexKey As String = CStr(cmbCalType.SelectedIndex + 1) & "," & CStr(cmbMonth.SelectedIndex + 1) & "," & CStr(cmbDay.SelectedIndex + 1)
        If EventsData.Contains(strIndexKey) Then
            txtEventText.Text = DirectCast(EventsData.Item(strIndexKey), EventRecord).Details
            chkHoliday.Checked = DirectCast(EventsData.Item(strIndexKey), EventRecord).Isholiday
            ' The check box shows the NotShow field as stored.
            chkShowInCal.Checked = DirectCast(EventsData.Item(strIndexKey), EventRecord).NotShow
        End If
    End Sub

    ''' <summary>
    ''' Blank or whitespace-only text is refused with a message; otherwise the text is stored
    ''' untrimmed.
    ''' </summary>
    Private Sub SaveAnEvent()
        ' Also change events data and add to it

        '   Trim and Check If Event Text is empty
        If Trim(txtEventText.Text) = "" Then
            MsgBox("متن رویداد را وارد کنید", MsgBoxStyle.Information, "ویرایشگر رویداد")
            Exit Sub
        End If

        '   Make the Month and Day strings
        Dim strIndexKey, strFilePath, strEventsData As String
        strIndexKey = CStr(cmbCalType.SelectedIndex + 1) & "," & CStr(cmbMonth.SelectedIndex + 1) & "," & CStr(cmbDay.SelectedIndex + 1)
        strEventsData = strIndexKey & "," & chkHoliday.Checked.ToString & "," & chkShowInCal.Checked.ToString
        strFilePath = strEventFolder & strIndexKey & ".jcl"
        '   Create an eventRecord var from the info provided
        Dim OneEvent As EventRecord
        OneEvent.strKey = strIndexKey
        OneEvent.Details = txtEventText.Text
        OneEvent.Isholiday = chkHoliday.Checked
        OneEvent.NotShow = chkShowInCal.Checked
        ' Remove-then-Add replaces an existing event for the same key.
        If EventsData.Contains(strIndexKey) Then EventsData.Remove(strIndexKey)
        EventsData.Add(OneEvent, strIndexKey)

        '  Save eventDetail to File()
        My.Computer.FileSystem.WriteAllText(strFilePath, txtEventText.Text, False)

        ' Save events data
        SaveEventsList()

    End Sub

    ''' <summary>
    ''' Fills livSearch with every event whose Details contain strSearch as a substring, using the
    ''' key as the list item key.
    ''' </summary>
    Private Sub SearchEvent(ByVal strSearch As String)

        Dim OneEvent As EventRecord

        livSearch.Items.Clear()
        For Each Item As Object In EventsData

            OneEvent = DirectCast(Item, EventRecord)

            If InStr(OneEvent.Details, strSearch) > 0 Then
                Dim EventRecord() As String = OneEvent.strKey.Split(","c)
                Dim strCal_Type As String = EventRecord(0)
                Dim strMonth_Index As String = EventRecord(1)
                Dim strDay_Index As String = EventRecord(2)

                ' Text is the month and day padded to two digits, e.g. key "1,3,10" shows "03/10";
                ' the details go in the second column.
                livSearch.Items.Add(OneEvent.strKey, Format(CInt(strMonth_Index), "00") & "/" & Format(CInt(strDay_Index), "00"), "")
                livSearch.Items(OneEvent.strKey).SubItems.Add(OneEvent.Details)
                If OneEvent.Isholiday Then livSearch.Items(OneEvent.strKey).ForeColor = Color.Red

                ' The first key part picks one of the groups "1" to "4" added in frmMain_Load.
                livSearch.Items(OneEvent.strKey).Group = livSearch.Groups.Item(strCal_Type)

            End If

        Next

    End Sub

    Private Sub cmbCalType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCalType.SelectedIndexChanged

        ' Index 0 and 3 share one list of twelve month names; 1 and 2 each have their own. Any
        ' other index leaves the month list unchanged.
        Select Case cmbCalType.SelectedIndex
            Case 0, 3
                cmbMonth.Items.Clear()

                cmbMonth.Items.Add("فروردین")
                cmbMonth.Items.Add("اردیبهشت")
                cmbMonth.Items.Add("خرداد")
                cmbMonth.Items.Add("تیر")
                cmbMonth.Items.Add("مرداد")
                cmbMonth.Items.Add("شهریور")
                cmbMonth.Items.Add("مهر")
                cmbMonth.Items.Add("آبان")
                cmbMonth.Items.Add("آذر")
                cmbMonth.Items.Add("دی")
                cmbMonth.Items.Add("بهمن")
                cmbMonth.Items.Add("اسفند")
            Case 1
                cmbMonth.Items.Clear()

                cmbMonth.Items.Add("محرم")
                cmbMonth.Items.Add("صفر")
                cmbMonth.Items.Add("ربیع الاول")
                cmbMonth.Items.Add("ربیع الثانی")
                cmbMonth.Items.Add("جمادی الاولی")
                cmbMonth.Items.Add("جمادی الثانیة")
                cmbMonth.Items.Add("رجب")
                cmbMonth.Items.Add("شعبان")
                cmbMonth.Items.Add("رمضان")
                cmbMonth.Items.Add("شوال")
                cmbMonth.Items.Add("ذوالقعدة")
                cmbMonth.Items.Add("ذولحجة")
            Case 2
                cmbMonth.Items.Clear()

                cmbMonth.Items.Add("ژانویه")
                cmbMonth.Items.Add("فوریه")
                cmbMonth.Items.Add("مارس")
                cmbMonth.Items.Add("آوریل")
                cmbMonth.Items.Add("می")
                cmbMonth.Items.Add("ژوئن")
                cmbMonth.Items.Add("ژوئیه")
                cmbMonth.Items.Add("اوت")
                cmbMonth.Items.Add("سپتامبر")
                cmbMonth.Items.Add("اکتبر")
                cmbMonth.Items.Add("نوامبر")
                cmbMonth.Items.Add("دسامبر")
        End Select

        ' After Items.Clear the index is -1, so this assignment raises cmbMonth's handler, which
        ' resets the day and reloads the event.
        cmbMonth.SelectedIndex = 0
        ' Also reloads directly, so the editor still matches the selection when no month change
        ' event is raised.
        LoadAnEvent()

    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '   Where is the app
        strEventFolder = My.Application.Info.DirectoryPath
        ' Adds a separator only when the application path lacks one.
        If Microsoft.VisualBasic.Right(strEventFolder, 1) = "\" Then
            strEventFolder &= "Events\"
        Else
            strEventFolder &= "\Events\"
        End If

        '   If Events Directory is not set  then create it
        If Not My.Computer.FileSystem.DirectoryExists(strEventFolder) Then
            My.Computer.FileSystem.CreateDirectory(strEventFolder)
        End If

        ' The index shares the folder and extension with event files.
        strEventsDataPath = strEventFolder & "EventsDate.jcl"

        ' Group keys match the calendar type part of event keys, which is the type combo index
        ' plus one.
        livSearch.Groups.Add("1", "رویدادهای ملی")
        livSearch.Groups.Add("2", "رویدادهای مذهبی")
        livSearch.Groups.Add("3", "رویدادهای جهانی")
        livSearch.Groups.Add("4", "رویدادها و جشنهای باستانی ایران")

        ' Loaded before the calendar type is chosen, because that choice triggers LoadAnEvent,
        ' which reads EventsData.
        LoadEventsList()    ' Load events data and detail to memory (global var)

        cmbCalType.SelectedIndex = 0

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveAnEvent()
    End Sub

    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged

        ' A new month starts at its first day; this raises cmbDay's handler when the index
        ' changes.
        cmbDay.SelectedIndex = 0
        LoadAnEvent()

    End Sub

    Private Sub cmbDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDay.SelectedIndexChanged

        LoadAnEvent()

    End Sub

    ''' <summary>
    ''' After a Yes confirmation, removes the selected event's file, record and index line, and
    ''' clears the editor.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim userResponse As New MsgBoxResult()
        userResponse = MsgBox("آیا مطمئن هستید؟", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.MsgBoxRtlReading, "حذف رویداد")
        '   Confirm User Response
        If Not userResponse = MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim strCal_Type, strMonth_Index, strDay_Index, strIndexKey, strFilePath As String

        '   Determine month and day and event exti and folder
        strCal_Type = CStr(cmbCalType.SelectedIndex + 1)
        strMonth_Index = CStr(cmbMonth.SelectedIndex + 1)
        strDay_Index = CStr(cmbDay.SelectedIndex + 1)

        strIndexKey = strCal_Type & "," & strMonth_Index & "," & strDay_Index
        ' Same key and path format as SaveAnEvent, so the file found is the one it wrote.
        strFilePath = strEventFolder & strIndexKey & ".jcl"

        '   If the event file exists then delete it and update global var
        If My.Computer.FileSystem.FileExists(strFilePath) Then
            Try
                My.Computer.FileSystem.DeleteFile(strFilePath)
            Catch ex1 As Exception
                ' The message is shown, then the record is still removed from EventsData and the
                ' index.
                MsgBox("در حذف فایل رویداد مشکلی به وجود آمده است." & vbCrLf & _
                       "این مشکل می تواند به این علت باشد که فایل رویداد در برنامه دیگری در حال استفاده است.", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "خطا")
            End Try
        End If
        ' The key may be absent, for example if nothing was saved for this date.
        If EventsData.Contains(strIndexKey) Then EventsData.Remove(strIndexKey)

        '   Update screen
        txtEventText.Text = ""
        chkHoliday.Checked = False
        chkShowInCal.Checked = False

        '   Save events data
        SaveEventsList()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Dim strSearch As String = txtSearch.Text

        SearchEvent(strSearch)

    End Sub

    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
        ' While the search box has focus, Enter runs the search instead of saving.
        Me.AcceptButton = Me.btnSearch
    End Sub

    Private Sub txtSearch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.LostFocus
        ' Leaving the search box makes Enter save the event again.
        Me.AcceptButton = Me.btnSave
    End Sub
End Class
