''' <summary>
''' Loads calendar events from an Events folder beside the executable. GetMeEventsFolder builds that
''' folder, and GetMeEventsDateFile makes sure an index file exists in it. LoadMonthEventList reads
''' the index as comma-separated rows and takes each event's text from a file named after the row's
''' key. Results go into a keyed Collection, and a later row replaces an earlier one with the same
''' key.
''' </summary>
Module Events
    Public Structure EventRecord
        Public strKey As String
        Public Isholiday As Boolean
        Public NotShow As Boolean
        Public EventText As String
    End Structure

    Public EventsData As New Collection

    Public Function GetMeEventsFolder()
        Dim RetVal As String = My.Application.Info.DirectoryPath
        ' Adds the separator only when it is missing, so a path ending in a backslash, such as a
        ' drive root, does not get two.
        If Right(RetVal, 1) = "\" Then
            RetVal = RetVal & "Events\"
        Else
            RetVal = RetVal & "\Events\"
        End If
        If My.Computer.FileSystem.DirectoryExists(RetVal) = False Then
            My.Computer.FileSystem.CreateDirectory(RetVal)
        End If
        Return RetVal
    End Function

    Public Function GetMeEventsDateFile()
        Dim RetVal As String = GetMeEventsFolder() & "EventsDate.jcl"
        If My.Computer.FileSystem.FileExists(RetVal) = False Then
            ' An empty index yields no rows, so loading simply leaves the collection cleared.
            My.Computer.FileSystem.WriteAllText(RetVal, "", False)
        End If
        Return RetVal
    End Function

    Public Sub LoadMonthEventList(ByRef EventsData As Collection)


        Dim EventsDateFile As String = GetMeEventsDateFile()
        Dim EventsFolder As String = GetMeEventsFolder()
        If My.Computer.FileSystem.FileExists(EventsDateFile) = False Then Exit Sub
        EventsData.Clear()

        HijriDate.SetMinAndMaxDates()

        Dim eventRec As EventRecord
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(EventsDateFile)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            Dim currentRow As String()
            ' Loop through all fields in the file.
            ' Malformed lines are skipped and parsing continues.
            While Not MyReader.EndOfData
                Try
                    currentRow = MyReader.ReadFields()
                    ' For example, fields "12","5","3" give key "12,5,3" and text file
                    ' "12,5,3.jcl".
                    eventRec.strKey = currentRow(0) & "," & currentRow(1) & "," & currentRow(2)
                    ' Text that CBool cannot convert raises InvalidCastException, and the row is
                    ' skipped.
                    eventRec.Isholiday = CBool(currentRow(3))
                    eventRec.NotShow = CBool(currentRow(4))
                    eventRec.EventText = My.Computer.FileSystem.ReadAllText(EventsFolder & eventRec.strKey & ".jcl")
                    ' Collection.Add throws on a duplicate key, so the old entry is removed first.
                    If EventsData.Contains(eventRec.strKey) Then EventsData.Remove(eventRec.strKey)
                    EventsData.Add(eventRec, eventRec.strKey)
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException

                Catch ex As IndexOutOfRangeException

                Catch ex As InvalidCastException

                Catch ex As System.IO.FileNotFoundException

                End Try
            End While
        End Using
    End Sub

End Module
