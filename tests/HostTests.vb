Imports System.IO
Imports System.Net.Sockets
Imports Xunit
Imports JalaliCalendar
Imports JalaliCalendar.My

''' <summary>The jobs that part 001 hands to Windows, run through the stand-ins in stubs/.</summary>
Public Class HostTests

    ''' <summary>
    ''' Each test instance gets its own new log, so Recorded() holds only this test's Windows calls.
    ''' </summary>
    Private ReadOnly StubLog As String = Calendar.NewStubLog()

    Private Function Recorded() As String
        Return File.ReadAllText(StubLog)
    End Function

    ''' <summary>
    ''' Polls for up to 15 seconds, pumping messages between tries so timers and UI handlers keep
    ''' running; on timeout it returns silently and the asserts that follow report the failure.
    ''' </summary>
    Private Shared Sub WaitFor(done As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(15)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub AlarmsPlayTheShippedSoundsOpenAttachmentsAndCountDownToShutdown()
        Dim main = Calendar.Main()
        ' Runs one alarm through the form's private path: AlarmList is emptied and given a single
        ' record, entry 1 is moved into the current alarm list and shown, and the alarm form that
        ' opened is returned.
        Dim ring = Function(type As String, attachment As String) As frmAlarm
                       Dim list = Calendar.Field(Of Collection)(main, "AlarmList")
                       list.Clear()
                       list.Add(New Functions.AlarmRecord With {.Type = type, .Title = "meeting", .Details = "", .Time = Date.Now, .Attachment = attachment, .Key = "k"})
                       GetType(frmMainForm).GetMethod("AddToNowAlarmList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {1})
                       GetType(frmMainForm).GetMethod("ShowAlarm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
                       Return MyProject.Forms.frmAlarm
                   End Function
        ' Both sides are compared with backslashes, so the check holds whichever separator the
        ' path was built with.
        Dim sounds = Path.Combine(Calendar.Data, "Sounds").Replace("/", "\") & "\"
        Dim f = ring("AzanZohr", "")
        Assert.Contains("winmm mciSendString open """ & sounds & "azan.mp3""", Recorded().Replace("/", "\"))
        f.Close()
        ' Clearing the shared current alarm list keeps the first alarm from being shown again
        ' along with the second.
        ShamsiDate.nowAlarmList.Clear()

        ' An attachment of ">sys: shutdown" starts a countdown on TimerSYS instead of opening a
        ' file.
        f = ring("Alarm", ">sys: shutdown")
        Assert.Equal("meeting", f.lblAlarmTitle.Text)
        Assert.Contains("winmm mciSendString open """ & sounds & "alarm.mp3""", Recorded().Replace("/", "\"))
        Assert.Contains("winmm mciSendString play thesong", Recorded())
        Assert.True(f.TimerSYS.Enabled)
        ' Thirty ticks leave the countdown running; only the 31st asks for the shutdown privilege
        ' and then calls ExitWindowsEx with flag 1.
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
        ' The server answers each check with whatever this temp file holds at that moment.
        Dim versionFile = Path.GetTempFileName()
        Dim stubs = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "stubs")
        Dim about = MyProject.Forms.frmAbout
        about.Show()
        about.TabControl1.SelectedTab = CType(about.btnCheckForUpdate.Parent, TabPage)
        ' Writes the server's reply, clicks the check button and waits until the progress bar is
        ' hidden and either a message was raised or the description is shown; returns the message
        ' texts collected meanwhile.
        Dim check = Function(text As String) As List(Of String)
                        File.WriteAllText(versionFile, text)
                        Using d As New Dialogs
                            about.btnCheckForUpdate.PerformClick()
                            WaitFor(Function() Not about.ProgressBar1.Visible AndAlso (d.Texts.Count > 0 OrElse about.txtUpdateDescription.Visible))
                            Return d.Texts
                        End Using
                    End Function
        ' Local update server on port 18765 serving the version file; the WaitFor below holds
        ' until a TCP connect succeeds or 15 seconds pass.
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
            ' A higher version with a link and notes raises no message: the description shows the
            ' version and notes, and the download button carries the link in its Tag.
            Assert.Empty(check("ver=9.9.9" & vbCrLf & "downloadlink=http://example.com/new" & vbCrLf & "faster"))
            Assert.True(about.btnGotoDownloadPage.Visible)
            Assert.Contains("9.9.9", about.txtUpdateDescription.Text)
            Assert.Contains("faster", about.txtUpdateDescription.Text)
            Assert.Equal("http://example.com/new", about.btnGotoDownloadPage.Tag)
            ' A reply holding only a higher version still counts as an update.
            Assert.Empty(check("ver=9.9.9"))
            Assert.True(about.btnGotoDownloadPage.Visible)

            Dim v = GetType(frmAbout).Assembly.GetName().Version
            ' Major.Minor.Build of the assembly, without the revision, equals the running version,
            ' so the program reports that no newer version exists.
            Assert.Equal({"نگارش جدیدی موجود نیست."}, check("ver=" & v.Major & "." & v.Minor & "." & v.Build & vbCrLf))
            server.Kill()
        End Using
        ' With the server killed the check cannot connect and reports that in a message.
        Assert.Equal({"ارتباط با سرور برقرار نشد!"}, check(""))
        about.Close()
    End Sub

    ''' <summary>
    ''' Returns the ids of processes whose command line contains name, read from /proc; a process
    ''' that ends between listing and reading raises IOException and is skipped.
    ''' </summary>
    Private Shared Function Running(name As String) As Integer()
        Return Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(p) p.All(AddressOf Char.IsDigit)).Where(Function(p)
                                                                                                                                                 Try
                                                                                                                                                     Return File.ReadAllText("/proc/" & p & "/cmdline").Contains(name)
                                                                                                                                                 Catch ex As IOException
                                                                                                                                                     Return False
                                                                                                                                                 End Try
                                                                                                                                             End Function).Select(Function(p) CInt(p)).ToArray()
    End Function

    ''' <summary>The top-level windows that the X server shows (xwininfo, of x11-utils).</summary>
    Private Shared Function ShownWindows() As String()
        Dim xwininfo = Function(args As String) As String
                           Using p = Process.Start(New ProcessStartInfo("xwininfo", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                               Return p.StandardOutput.ReadToEnd()
                           End Using
                       End Function
        ' Takes the window ids indented under the root in xwininfo's child listing and keeps those
        ' whose own query reports IsViewable.
        Return Text.RegularExpressions.Regex.Matches(xwininfo("-root -children"), "^\s+(0x[0-9a-f]+)", Text.RegularExpressions.RegexOptions.Multiline).
            Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value).
            Where(Function(w) xwininfo("-id " & w).Contains("IsViewable")).ToArray()
    End Function

    <Fact>
    Public Sub ToolsAndTheScreenSaverStartTheOtherPartsFromTheDataFolder()
        Dim main = Calendar.Main()
        ' The build lays the other parts out under _data beside the calendar (out/_data).
        Dim built = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "out", "_data")
        ' Everything but the Events and Images trees is copied, keeping its path relative to
        ' out/_data; the Substring also drops the separator after the root.
        For Each f In Directory.GetFiles(built, "*", SearchOption.AllDirectories).Where(Function(p) Not p.Contains(Path.DirectorySeparatorChar & "Events") AndAlso Not p.Contains("Images"))
            Dim target = Path.Combine(Calendar.Data, f.Substring(built.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target, True)
        Next
        ' Runs start, then waits until a process named name exists and a viewable window appears
        ' that was not there before; after a second the same ids must still be running, and they
        ' are killed so the next start is counted on its own.
        Dim started = Sub(start As Action, name As String)
                          Dim before = ShownWindows()
                          start()
                          Dim ids As Integer() = {}
                          Dim windows As String() = {}
                          WaitFor(Function()
                                      ids = Running(name)
                                      windows = ShownWindows().Except(before).ToArray()
                                      Return ids.Length > 0 AndAlso windows.Length > 0
                                  End Function)
                          Assert.NotEmpty(windows)
                          ' A program that dies once its window is up has not started either.
                          Threading.Thread.Sleep(1000)
                          Assert.Equal(ids, Running(name))
                          For Each id In ids
                              Process.GetProcessById(id).Kill()
                          Next
                      End Sub
        started(AddressOf main.TrayStripMenuEventsEditor.PerformClick, "EditEvents.exe")
        started(AddressOf main.TrayStripMenuDateConvertor.PerformClick, "DateConvertor.exe")
        started(AddressOf main.ToolStripMenuScreenSaver.PerformClick, "ScreenSaver.scr")
        Dim options = MyProject.Forms.frmOptions
        options.Show()
        For Each b In {options.btnScreenSaverRun, options.btnScreenSaverOptions}
            ' The two options buttons are driven by calling their private Click handlers by name,
            ' with the button as sender.
            started(Sub() GetType(frmOptions).GetMethod(b.Name & "_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(options, {b, EventArgs.Empty}), "ScreenSaver.scr")
        Next
        options.Close()
    End Sub
End Class
