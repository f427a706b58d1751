Imports System.IO
Imports System.Net.Sockets
Imports Xunit
Imports JalaliCalendar
Imports JalaliCalendar.My

''' <summary>The jobs that part 001 hands to Windows, run through the stand-ins in stubs/.</summary>
Public Class HostTests

    Private ReadOnly StubLog As String = Calendar.NewStubLog()

    Private Function Recorded() As String
        Return File.ReadAllText(StubLog)
    End Function

    Private Shared Sub WaitFor(done As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(15)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub AlarmPlaysItsSoundOpensAttachmentsAndCountsDownToShutdown()
        Dim main = Calendar.Main()
        Directory.CreateDirectory(Path.Combine(Calendar.Data, "Sounds"))
        File.WriteAllText(Path.Combine(Calendar.Data, "Sounds", "alarm.mp3"), "")
        MySettings.Default.SoundAlarm = "alarm.mp3"
        Dim alarm As New Functions.AlarmRecord With {.Type = "Alarm", .Title = "meeting", .Details = "", .Time = Date.Now,
            .Attachment = ">sys: shutdown", .Key = "k"}
        Dim list = Calendar.Field(Of Collection)(main, "AlarmList")
        list.Clear()
        list.Add(alarm)
        GetType(frmMainForm).GetMethod("AddToNowAlarmList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {1})
        GetType(frmMainForm).GetMethod("ShowAlarm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)

        Dim f = MyProject.Forms.frmAlarm
        Assert.Equal("meeting", f.lblAlarmTitle.Text)
        Assert.Contains("winmm mciSendString open """ & Path.Combine(Calendar.Data, "Sounds").Replace("/", "\"), Recorded().Replace("/", "\"))
        Assert.Contains("winmm mciSendString play thesong", Recorded())
        Assert.True(f.TimerSYS.Enabled)
        For i = 1 To 30
            Calendar.Tick(f.TimerSYS)
        Next
        Assert.DoesNotContain("ExitWindowsEx", Recorded())
        Calendar.Tick(f.TimerSYS)
        Assert.Contains("advapi32 AdjustTokenPrivileges", Recorded())
        Assert.Contains("user32 ExitWindowsEx 1", Recorded())
        f.Close()
        ShamsiDate.nowAlarmList.Clear()
    End Sub

    <Fact>
    Public Sub UpdateCheckAsksTheServerAndTellsWhatItFound()
        Calendar.Main()
        Dim versionFile = Path.GetTempFileName()
        Dim stubs = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "stubs")
        Dim about = MyProject.Forms.frmAbout
        about.Show()
        about.TabControl1.SelectedTab = CType(about.btnCheckForUpdate.Parent, TabPage)
        Dim check = Function(text As String) As List(Of String)
                        File.WriteAllText(versionFile, text)
                        Using d As New Dialogs
                            about.btnCheckForUpdate.PerformClick()
                            WaitFor(Function() Not about.ProgressBar1.Visible AndAlso (d.Texts.Count > 0 OrElse about.txtUpdateDescription.Visible))
                            Return d.Texts
                        End Using
                    End Function
        Using server = Process.Start(New ProcessStartInfo("python3", """" & Path.Combine(stubs, "update-server.py") & """ 18765 """ & versionFile & """") With {.UseShellExecute = False})
            WaitFor(Function()
                        Try
                            Using c As New TcpClient("127.0.0.1", 18765)
                                Return True
                            End Using
                        Catch ex As SocketException
                            Return False
                        End Try
                    End Function)
            Assert.Empty(check("ver=9.9.9" & vbCrLf & "downloadlink=http://example.com/new" & vbCrLf & "faster"))
            Assert.True(about.btnGotoDownloadPage.Visible)
            Assert.Contains("9.9.9", about.txtUpdateDescription.Text)
            Assert.Contains("faster", about.txtUpdateDescription.Text)
            Assert.Equal("http://example.com/new", about.btnGotoDownloadPage.Tag)

            Dim v = GetType(frmAbout).Assembly.GetName().Version
            Assert.Equal({"نگارش جدیدی موجود نیست."}, check("ver=" & v.Major & "." & v.Minor & "." & v.Build & vbCrLf))
            server.Kill()
        End Using
        Assert.Equal({"ارتباط با سرور برقرار نشد!"}, check(""))
        about.Close()
    End Sub

    Private Shared Function Running(name As String) As Integer()
        Return Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(p) p.All(AddressOf Char.IsDigit)).Where(Function(p)
                                                                                                                                                 Try
                                                                                                                                                     Return File.ReadAllText("/proc/" & p & "/cmdline").Contains(name)
                                                                                                                                                 Catch ex As IOException
                                                                                                                                                     Return False
                                                                                                                                                 End Try
                                                                                                                                             End Function).Select(Function(p) CInt(p)).ToArray()
    End Function

    <Fact>
    Public Sub ToolsAndTheScreenSaverStartTheOtherPartsFromTheDataFolder()
        Dim main = Calendar.Main()
        ' The build lays the other parts out under _data beside the calendar (out/_data).
        Dim built = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "out", "_data")
        For Each f In Directory.GetFiles(built, "*", SearchOption.AllDirectories).Where(Function(p) Not p.Contains(Path.DirectorySeparatorChar & "Events") AndAlso Not p.Contains("Images"))
            Dim target = Path.Combine(Calendar.Data, f.Substring(built.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target, True)
        Next
        Dim started = Sub(item As ToolStripMenuItem, name As String)
                          If item IsNot Nothing Then item.PerformClick()
                          Dim ids As Integer() = {}
                          WaitFor(Function()
                                      ids = Running(name)
                                      Return ids.Length > 0
                                  End Function)
                          Assert.NotEmpty(ids)
                          For Each id In ids
                              Process.GetProcessById(id).Kill()
                          Next
                      End Sub
        started(main.TrayStripMenuEventsEditor, "EditEvents.exe")
        started(main.TrayStripMenuDateConvertor, "DateConvertor.exe")
        started(main.ToolStripMenuScreenSaver, "ScreenSaver.scr")
        Dim options = MyProject.Forms.frmOptions
        options.Show()
        For Each b In {options.btnScreenSaverRun, options.btnScreenSaverOptions}
            GetType(frmOptions).GetMethod(b.Name & "_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(options, {b, EventArgs.Empty})
            started(Nothing, "ScreenSaver.scr")
        Next
        options.Close()
    End Sub
End Class
