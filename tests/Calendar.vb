Imports System.IO
Imports System.Reflection
Imports JalaliCalendar
Imports JalaliCalendar.My

''' <summary>Part 001 as its start joins it: the hidden main form that owns the tray icon, started once.</summary>
Friend Module Calendar

    Public ReadOnly Data As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "_data")

    Public Function Main() As frmMainForm
        Dim f = MyProject.Forms.frmMainForm
        If Not f.IsHandleCreated Then
            ' The data folder is emptied but for the sounds that the build ships there.
            For Each entry In If(Directory.Exists(Data), Directory.GetFileSystemEntries(Data), {}).Where(Function(p) Path.GetFileName(p) <> "Sounds")
                If Directory.Exists(entry) Then Directory.Delete(entry, True) Else File.Delete(entry)
            Next
            ' Each run starts from the settings' defaults, whatever an earlier run saved.
            MySettings.Default.Reset()
            MySettings.Default.City_Y = 35.6961
            MySettings.Default.City_X = 51.4231
            MySettings.Default.CityName = "تهران"
            MySettings.Default.OughatTimeZoneIndex = 1
            MySettings.Default.OughatTimeZone = 3.5
            f.Show()
        End If
        Return f
    End Function

    '''<summary>The record that the stand-ins in stubs/ keep (STUB_LOG), emptied.</summary>
    Public Function NewStubLog() As String
        Dim log = Path.Combine(Path.GetTempPath(), "jc-stub.log")
        Environment.SetEnvironmentVariable("STUB_LOG", log)
        File.WriteAllText(log, "")
        Return log
    End Function

    Public Function Field(Of T)(owner As Object, name As String) As T
        Return CType(owner.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), T)
    End Function

    Public Sub SetField(owner As Object, name As String, value As Object)
        owner.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(owner, value)
    End Sub

    ''' <summary>Raises a timer's Tick as the running program's message loop does.</summary>
    Public Sub Tick(t As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
    End Sub

    Public Sub Raise(c As Control, onEvent As String)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module

Friend Module Mouse
    Public Sub Click(c As Control, Optional button As MouseButtons = MouseButtons.Left, Optional x As Integer = 1, Optional y As Integer = 1)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(button, 1, x, y, 0)})
    End Sub

    Public Sub Send(c As Control, onEvent As String, Optional button As MouseButtons = MouseButtons.Left, Optional x As Integer = 1, Optional y As Integer = 1)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(button, 1, x, y, 0)})
    End Sub
End Module
