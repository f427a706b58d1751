Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.Diagnostics

Module MainModule

    Public Const SPI_SCREENSAVERRUNNING As Long = 97&
    Public Const frmedge As Integer = 4

    Public nMouseMoves As Long

    Private sStartType

    Public Const _ISPORTABLE As Boolean = True

    ''' <summary> 
    ''' This function is used to check screen saver active mode 
    ''' </summary> 
    ''' <param name="uAction">The parameter to be queried or set.</param> 
    ''' <param name="uParam">Depends on uAction</param> 
    ''' <param name="pvParam">Depends on uAction</param> 
    ''' <param name="fuWinIni">Update flags, such as SPIF_SENDWININICHANGE</param>
    <DllImport("user32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Function SystemParametersInfo(ByVal uAction As Integer, ByVal uParam As Integer, ByRef pvParam As Integer, ByVal fuWinIni As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Main procedure of application
    ''' </summary>
    ''' <param name="args"></param>
    ''' <remarks></remarks>
    <STAThread()> _
    Sub Main(args() As String)
        Dim bExists = False

        ' With no arguments, or with any switch other than /c and /s (such as the /p preview),
        ' Main returns without showing a form.
        If args.Length > 0 Then
            'We receive a parameter from Windows
            sStartType = args(0).ToLower().Trim().Substring(0, 2)
            If sStartType = "" Then sStartType = "/c"

            If sStartType = "/c" Then
                'We were called to show the Config Settings
                Dim frm As New frmcnfg
                frm.ShowDialog()
            ElseIf sStartType = "/s" Then
                'Wi must show the screen saver
                bExists = PrevInstance()
                If Not bExists Then
                    Dim front As New frmMain
                    front.ShowDialog()
                Else
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Public Function PrevInstance() As Boolean
        Dim AllProc() As Process
        AllProc = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        ' The list includes the current process, so an upper bound above zero means at least two
        ' processes share this name.
        If UBound(AllProc) > 0 Then ' Already running, don't start program again...
            Return True
        Else
            Return False
        End If
    End Function

End Module
