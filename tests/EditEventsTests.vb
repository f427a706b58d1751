Imports System.IO
Imports Xunit

Public Class EditEventsTests

    Private ReadOnly folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Events")

    Public Sub New()
        ' xUnit builds a new instance for every test, so each test starts with no events on disk.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Sub

    Private Function OpenEditor() As EditEvents.frmMain
        Dim f As New EditEvents.frmMain
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Combo indices are zero-based while the stored keys are one-based: Pick(f, 1, 8, 20) selects
    ''' the event kept in "2,9,21.jcl" and listed as "2,9,21" in EventsDate.jcl.
    ''' </summary>
    Private Sub Pick(f As EditEvents.frmMain, calType As Integer, month As Integer, day As Integer)
        f.cmbCalType.SelectedIndex = calType
        f.cmbMonth.SelectedIndex = month
        f.cmbDay.SelectedIndex = day
    End Sub

    Private Sub SaveEvent(f As EditEvents.frmMain, text As String, holiday As Boolean)
        f.txtEventText.Text = text
        f.chkHoliday.Checked = holiday
        f.btnSave.PerformClick()
    End Sub

    <Fact>
    Public Sub SavedEventIsWrittenAndShownAtTheNextStart()
        Dim f = OpenEditor()
        Pick(f, 1, 8, 20)
        f.chkShowInCal.Checked = True
        SaveEvent(f, "شب قدر", True)
        f.Close()

        Assert.Equal("شب قدر", File.ReadAllText(Path.Combine(folder, "2,9,21.jcl")))
        ' The date line carries both checked flags after the key and ends with CRLF.
        Assert.Equal("2,9,21,True,True" & vbCrLf, File.ReadAllText(Path.Combine(folder, "EventsDate.jcl")))

        ' A new editor reads the saved event back from disk when the same day is picked, and the
        ' text clears for a day with no event.
        f = OpenEditor()
        Pick(f, 1, 8, 20)
        Assert.Equal("شب قدر", f.txtEventText.Text)
        Assert.True(f.chkHoliday.Checked)
        Assert.True(f.chkShowInCal.Checked)
        Pick(f, 1, 8, 21)
        Assert.Equal("", f.txtEventText.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub EmptyTextIsRefusedWithAMessage()
        Dim f = OpenEditor()
        Using d As New Dialogs
            ' Text of only spaces counts as empty: one message is shown and no event file is
            ' written for the first type, month and day.
            SaveEvent(f, "   ", False)
            Assert.Equal({"متن رویداد را وارد کنید"}, d.Texts)
        End Using
        f.Close()
        Assert.False(File.Exists(Path.Combine(folder, "1,1,1.jcl")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheEventOnlyAfterConfirmation()
        Dim f = OpenEditor()
        Pick(f, 2, 0, 0)
        SaveEvent(f, "new year", False)
        ' Answering No keeps the event file; answering Yes removes it and leaves EventsDate.jcl
        ' empty.
        Using d As New Dialogs(DialogResult.No)
            f.btnDelete.PerformClick()
        End Using
        Assert.True(File.Exists(Path.Combine(folder, "3,1,1.jcl")))
        Using d As New Dialogs(DialogResult.Yes)
            f.btnDelete.PerformClick()
            Assert.Single(d.Texts)
        End Using
        f.Close()
        Assert.False(File.Exists(Path.Combine(folder, "3,1,1.jcl")))
        Assert.Equal("", File.ReadAllText(Path.Combine(folder, "EventsDate.jcl")))
    End Sub

    <Fact>
    Public Sub SearchGroupsMatchesByTypeAndMarksHolidaysRed()
        Dim f = OpenEditor()
        Pick(f, 0, 0, 0)
        SaveEvent(f, "جشن نوروز", True)
        ' Type index 3, month 11, day 29 is stored as key "4,12,30".
        Pick(f, 3, 11, 29)
        SaveEvent(f, "جشن سده", False)
        Pick(f, 2, 0, 1)
        SaveEvent(f, "other", False)

        f.TabControlContent.SelectedTab = f.tabPageSearch
        f.txtSearch.Text = "جشن"
        f.txtSearch.Focus()
        ' Pumping messages lets the focus change take effect, after which the form's accept button
        ' is the search button.
        Application.DoEvents()
        Assert.Same(f.btnSearch, f.AcceptButton)
        f.btnSearch.PerformClick()

        ' Only the two events containing the search word match; each item is keyed by its event
        ' key, shows month/day zero-padded, sits in a group named after its calendar type number,
        ' and is red only when the event is a holiday.
        Assert.Equal(2, f.livSearch.Items.Count)
        Dim nowruz = f.livSearch.Items("1,1,1")
        Assert.Equal("01/01", nowruz.Text)
        Assert.Equal("1", nowruz.Group.Name)
        Assert.Equal(Color.Red, nowruz.ForeColor)
        Dim sadeh = f.livSearch.Items("4,12,30")
        Assert.Equal("4", sadeh.Group.Name)
        Assert.NotEqual(Color.Red, sadeh.ForeColor)
        f.Close()
    End Sub
End Class
