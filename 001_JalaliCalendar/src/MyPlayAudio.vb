Imports System.Runtime.InteropServices
Public Class MyPlayAudio
    ''' <summary>
    ''' Set to True only by a successful OpenFile, and PlayFile refuses to play until it is set.
    ''' </summary>
    Private filePathValue As String, quoteFilePathValue As String, fileIsOpened As Boolean

    Public Sub New()
        fileIsOpened = False
    End Sub

    Public Property FilePath() As String
        Get
            Return filePathValue
        End Get
        Set(ByVal value As String)
            filePathValue = value
            ' Wrapping the path in double quotes keeps a path with spaces as one MCI argument, so
            ' C:\My Music\a.mp3 is sent as "C:\My Music\a.mp3".
            quoteFilePathValue = """" & filePathValue & """"
        End Set
    End Property


    ''' <summary>
    ''' mciSendString returns zero on success and a nonzero MCI error code otherwise; passing a
    ''' buffer length of 0 means no reply text is read back.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" _
        Alias "mciSendStringA" (ByVal lpszCommand As String, _
        ByVal lpszReturnString As String, ByVal cchReturn As Integer, _
        ByVal hwndCallback As Integer) As Integer

    Public Function OpenFile() As Boolean
        Dim returnValue As Integer, CommandString As String, ReturnString As String
        ' Closing every open device first frees the alias "thesong", so opening a new path does
        ' not clash with an earlier open.
        CommandString = "close all"
        ReturnString = ""
        mciSendString(CommandString, ReturnString, 0, 0)
        CommandString = "open " & quoteFilePathValue & " alias thesong"
        ReturnString = ""
        returnValue = mciSendString(CommandString, ReturnString, 0, 0)
        If returnValue = 0 Then
            fileIsOpened = True
            OpenFile = True
        Else
            OpenFile = False
        End If
    End Function

    Public Function PlayFile() As Boolean
        Dim returnValue As Integer, CommandString As String, ReturnString As String
        If fileIsOpened Then
            ' Uses the alias from OpenFile; if no open has succeeded, the method returns False
            ' without calling MCI.
            CommandString = "play thesong"
            ReturnString = ""
            returnValue = mciSendString(CommandString, ReturnString, 0, 0)
            If returnValue = 0 Then
                PlayFile = True
            Else
                PlayFile = False
            End If
        Else
            PlayFile = False
        End If
    End Function

    Public Sub CloseFile()
        Dim CommandString As String, ReturnString As String
        ' "close all" closes every MCI device this process has open, not just "thesong".
        CommandString = "close all"
        ReturnString = ""
        mciSendString(CommandString, ReturnString, 0, 0)
    End Sub

End Class
