' Declares a privilege-failure exception, byte-packed sequential structures for passing a LUID and
' a one-entry token privilege list to native code, and an enum of restart options; the structures
' are Friend, so only this assembly can use them.
Imports System.Runtime.InteropServices
Namespace ControlWindowsState
Public Class PrivilegeException
    Inherits Exception
    Public Sub New()
    End Sub
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Friend Structure LUID
    Dim LowPart As Integer
    Dim HighPart As Integer
End Structure
<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Friend Structure LUID_AND_ATTRIBUTES
    Dim pLuid As LUID
    Dim Attributes As Integer
End Structure
Public Enum RestartOptions As Integer
    LogOff = 0
    PowerOff = 8
    Reboot = 2
    ShutDown = 1
    Suspend = -1
    Hibernate = -2
End Enum
<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Friend Structure TOKEN_PRIVILEGES
    Dim PrivilegeCount As Integer
    Dim Privileges As LUID_AND_ATTRIBUTES
End Structure
End Namespace
