Imports System.Runtime.InteropServices
Namespace ControlWindowsState
''' <summary>
''' Logs off, shuts down, restarts, powers off, suspends or hibernates Windows. The shutdown
''' privilege is enabled first; PrivilegeException tells that it could not be had.
''' </summary>
Public Class WindowsController
    ''' <summary>
    ''' Access rights asked for on the process token: TOKEN_ADJUST_PRIVILEGES is needed to enable a
    ''' privilege, and TOKEN_QUERY is requested with it.
    ''' </summary>
    Private Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
    Private Const TOKEN_QUERY As Integer = &H8
    ''' <summary>
    ''' Attribute set on the single privilege entry so that AdjustTokenPrivileges turns the
    ''' privilege on.
    ''' </summary>
    Private Const SE_PRIVILEGE_ENABLED As Integer = &H2
    ''' <summary>
    ''' ORed into the ExitWindowsEx flags when force is True, so running applications are made to
    ''' close.
    ''' </summary>
    Private Const EWX_FORCE As Integer = &H4

    <DllImport("user32.dll", SetLastError:=True)> _
    Private Shared Function ExitWindowsEx(ByVal uFlags As Integer, ByVal dwReason As Integer) As Integer
    End Function
    <DllImport("advapi32.dll", SetLastError:=True)> _
    Private Shared Function OpenProcessToken(ByVal ProcessHandle As IntPtr, ByVal DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Integer
    End Function
    <DllImport("advapi32.dll", EntryPoint:="LookupPrivilegeValueA", CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function LookupPrivilegeValue(ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As LUID) As Integer
    End Function
    <DllImport("advapi32.dll", SetLastError:=True)> _
    Private Shared Function AdjustTokenPrivileges(ByVal TokenHandle As IntPtr, ByVal DisableAllPrivileges As Integer, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByRef PreviousState As TOKEN_PRIVILEGES, ByRef ReturnLength As Integer) As Integer
    End Function
    ''' <summary>
    ''' A first argument of 1 hibernates and 0 suspends; the second carries the force choice as 1 or
    ''' 0.
    ''' </summary>
    <DllImport("powrprof.dll", SetLastError:=True)> _
    Private Shared Function SetSuspendState(ByVal Hibernate As Integer, ByVal ForceCritical As Integer, ByVal DisableWakeEvent As Integer) As Integer
    End Function

    ''' <summary>
    ''' Suspend and Hibernate go through SetSuspendState with no privilege step. Every other option
    ''' passes its RestartOptions value as the ExitWindowsEx flags, so with force True a value v
    ''' becomes v Or 4.
    ''' </summary>
    Public Shared Sub ExitWindows(ByVal how As RestartOptions, ByVal force As Boolean)
        Select Case how
            Case RestartOptions.Suspend
                SetSuspendState(0, IIf(force, 1, 0), 0)
            Case RestartOptions.Hibernate
                SetSuspendState(1, IIf(force, 1, 0), 0)
            Case Else
                ' This must run before ExitWindowsEx; a PrivilegeException thrown here stops the
                ' exit call from being made.
                EnableShutdownPrivilege()
                ExitWindowsEx(how Or IIf(force, EWX_FORCE, 0), 0)
        End Select
    End Sub

    Private Shared Sub EnableShutdownPrivilege()
        Dim token As IntPtr
        Dim tp, previous As TOKEN_PRIVILEGES
        Dim size As Integer
        If OpenProcessToken(Process.GetCurrentProcess().Handle, TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, token) = 0 Then Throw New PrivilegeException("OpenProcessToken failed.")
        ' One entry only. Its LUID is filled in by the lookup below.
        tp.PrivilegeCount = 1
        tp.Privileges.Attributes = SE_PRIVILEGE_ENABLED
        ' Nothing as the system name looks the privilege up on the local machine.
        If LookupPrivilegeValue(Nothing, "SeShutdownPrivilege", tp.Privileges.pLuid) = 0 Then Throw New PrivilegeException("The shutdown privilege is unknown.")
        ' The size of previous is given as the buffer length for the earlier state. Only a zero
        ' return counts as failure.
        If AdjustTokenPrivileges(token, 0, tp, Marshal.SizeOf(previous), previous, size) = 0 Then Throw New PrivilegeException("The shutdown privilege could not be had.")
    End Sub
End Class
End Namespace
