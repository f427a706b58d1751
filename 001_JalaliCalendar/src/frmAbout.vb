' Shows the About window: the version label, a "download from" name and link read from an
' encrypted data file next to the executable, the registration state, and an online update check.
' On load it fills the labels, reads the data file through LoadDFData, which falls back to a
' default name and link on any failure, and creates the BackgroundWorker. The update button resets
' the update UI and starts BG. DoWork downloads the version text into strUpdateData on a worker
' thread, and RunWorkerCompleted parses it on the UI thread and stores any download link in
' btnGotoDownloadPage.Tag. strUpdateData is the only state passed between the two handlers and is
' cleared after each check.
Imports System.Security.Cryptography
Public NotInheritable Class frmAbout

    ''' <summary>
    ''' Created in frmAbout_Load rather than here; because the field is WithEvents, that assignment
    ''' is what attaches the DoWork and RunWorkerCompleted handlers.
    ''' </summary>
    Dim WithEvents BG As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Raw update text written by BG_DoWork and read by BG_RunWorkerCompleted.
    ''' </summary>
    Private strUpdateData As String

    ''' <summary>
    ''' Builds the data file path in the application folder, adding a backslash only when the folder
    ''' path does not already end with one.
    ''' </summary>
    Private Function GetMedfDataFile() As String
        Dim tmpstr As String = My.Application.Info.DirectoryPath
        If Strings.Right(tmpstr, 1) = Chr(92) Then
            tmpstr = tmpstr & "dfdata.jcd"
        Else
            tmpstr = tmpstr & "\" & "dfdata.jcd"
        End If
        Return tmpstr
    End Function

    ''' <summary>
    ''' Returns an empty string when decryption raises a CryptographicException, so callers treat ""
    ''' as failure. Other exceptions propagate to the caller; LoadDFData catches them.
    ''' </summary>
    Private Function DecryptText(ByVal strText As String) As String
        Dim passwd As String = "<DATA_FILE_PASSPHRASE>"
        Dim clsEncrypt As New Encryption(passwd)
        Try
            Dim decripteddata As String = clsEncrypt.DecryptData(strText)
            Return decripteddata
        Catch ex As System.Security.Cryptography.CryptographicException
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Each failure path (missing file, empty file, failed decryption, wrong line count, any
    ''' exception) ends in the same default name and link, so the labels are always filled.
    ''' </summary>
    Private Sub LoadDFData()
        If My.Computer.FileSystem.FileExists(GetMedfDataFile()) = False Then
            LinkToDownloadFrom("شرکت نمونه", "http://vendor-online.example/")
            Exit Sub
        End If
        Try
            Dim strFileData As String = My.Computer.FileSystem.ReadAllText(GetMedfDataFile)
            If strFileData = "" Then
                LinkToDownloadFrom("شرکت نمونه", "http://vendor-online.example/")
                Exit Sub
            End If
            Dim strDecrypted As String = DecryptText(strFileData)
            If strDecrypted = "" Then
                LinkToDownloadFrom("شرکت نمونه", "http://vendor-online.example/")
                Exit Sub
            End If
            ' The decrypted text must hold exactly two CR-separated lines: a name, then a link.
            ' For "Name" CR LF "site", the split gives "Name" and LF + "site", and the per-element
            ' Trim on the next call removes the leftover LF. The outer Trim drops a trailing
            ' newline that would otherwise add a third, empty element.
            Dim arr() As String = strDecrypted.Trim.Split(Chr(13))
            If arr.GetLength(0) <> 2 Then
                LinkToDownloadFrom("شرکت نمونه", "http://vendor-online.example/")
                Exit Sub
            End If
            LinkToDownloadFrom(arr(0).Trim, arr(1).Trim)
        Catch ex As Exception
            LinkToDownloadFrom("شرکت نمونه", "http://vendor-online.example/")
        End Try
    End Sub

    Private Sub LinkToDownloadFrom(ByVal strname As String, ByVal strlink As String)
        lblDownloadFrom.Text = strname
        linklblDownloadFromLink.Text = strlink
        ' Right-aligns the link with Label7's right edge. For example, with Label7.Left 100,
        ' Label7.Width 200 and a link width of 80, Left becomes 220, so the link ends at 300.
        linklblDownloadFromLink.Left = Label7.Left + Label7.Width - linklblDownloadFromLink.Width
    End Sub

    ''' <summary>
    ''' True only for an absolute URI whose scheme is http or https. The link handlers use this so
    ''' other schemes or file paths are never passed to Process.Start.
    ''' </summary>
    Private Function IsWebLink(ByVal strLink As String) As Boolean
        Dim uriLink As Uri = Nothing
        Return Uri.TryCreate(strLink, UriKind.Absolute, uriLink) AndAlso (uriLink.Scheme = Uri.UriSchemeHttp OrElse uriLink.Scheme = Uri.UriSchemeHttps)
    End Function

    ''' <summary>
    ''' Runs on the worker thread. On success it leaves e.Result as Nothing, and the completed
    ''' handler's comparison with "Error" is then False.
    ''' </summary>
    Private Sub BG_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        Try
            Dim VerInfoURL As New Uri("http://vendor-online.example/softwars/jalalicalendar/update/lastversioninfo/lastversion.txt")
            Dim theRequest As System.Net.WebRequest
            Dim theResponse As System.Net.WebResponse
            Dim theReader As System.IO.StreamReader
            Dim ReceiveStream As System.IO.Stream
            theRequest = System.Net.WebRequest.Create(VerInfoURL) 'Make The Request
            theResponse = theRequest.GetResponse()    'Get The Response
            Try
                ReceiveStream = theResponse.GetResponseStream() 'Set The Stream
                theReader = New System.IO.StreamReader(ReceiveStream) 'Set The Reader
                Dim strVerInfo As String = ""
                strVerInfo = theReader.ReadToEnd()
                Me.strUpdateData = strVerInfo
                theReader.Close()
                ReceiveStream.Close()
            Finally
                theResponse.Close()
            End Try
        Catch ex As Exception
            ' The progress bar belongs to the UI thread, so the change is marshalled with
            ' BeginInvoke instead of being set directly.
            Me.BeginInvoke(Sub() ProgressBar1.Visible = False)
            MsgBox("ارتباط با سرور برقرار نشد!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading, "به روز رسانی")
            e.Result = "Error"
        End Try
    End Sub

    Private Sub BG_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        ProgressBar1.Visible = False
        ' Clears and hides the update UI after a failed download so nothing from an earlier check
        ' remains visible.
        If e.Result = "Error" Then
            strUpdateData = ""
            txtUpdateDescription.Text = ""
            txtUpdateDescription.Visible = False
            btnGotoDownloadPage.Visible = False
            Exit Sub
        End If
        If strUpdateData.Trim <> "" Then
            Dim arr() As String = strUpdateData.Split(Chr(13))
            If arr.GetLength(0) > 0 Then
                ' Builds a string such as "ver=1.2.3" for the fallback comparison and for the
                ' message text.
                Dim CurVersion As String = "ver=" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString
                Dim PacketVersion As String
                Dim PacketDownloadLink As String
                PacketVersion = arr(0).Trim
                ' The first line must be "ver=" followed by at least one character; anything else
                ' ends the check silently.
                If PacketVersion.Length > 4 Then
                    If PacketVersion.Substring(0, 4) = "ver=" Then
                        Dim IsNewVersion As Boolean
                        Dim PacketVer As Version = Nothing
                        ' For example, "ver=1.3.0" parses to 1.3.0, which is greater than an
                        ' installed 1.2.3, so it counts as new. If parsing fails, the whole lines
                        ' are compared as strings instead.
                        If Version.TryParse(PacketVersion.Substring(4), PacketVer) Then
                            IsNewVersion = PacketVer > New Version(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
                        Else
                            IsNewVersion = PacketVersion > CurVersion
                        End If
                        If IsNewVersion Then
                            ' Substring(4) removes the "ver=" prefix from both versions before
                            ' they are shown.
                            txtUpdateDescription.Text = "شما از نگارش " & CurVersion.Substring(4, CurVersion.Length - 4) & " استفاده می کنید. نگارش جدید برنامه " & PacketVersion.Substring(4, PacketVersion.Length - 4) & " آماده دانلود است." & Chr(13) & Chr(10) & "برای دانلود روی «دانلود نگارش جدید» کلیک کنید." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                            If arr.Length > 1 Then PacketDownloadLink = arr(1).Trim Else PacketDownloadLink = ""
                            ' "downloadlink=" is 13 characters long, so the second line must be
                            ' longer than that to carry a link. Otherwise the Tag stays empty and
                            ' the download button falls back to the home page.
                            If PacketDownloadLink.Length > 13 Then
                                If PacketDownloadLink.Substring(0, 13) = "downloadlink=" Then
                                    btnGotoDownloadPage.Tag = Strings.Right(PacketDownloadLink, PacketDownloadLink.Length - 13).Trim
                                Else
                                    btnGotoDownloadPage.Tag = ""
                                End If
                            Else
                                btnGotoDownloadPage.Tag = ""
                            End If
                            ' Lines from the third onward are appended unchanged as the update
                            ' description.
                            For i As Integer = 2 To arr.Length - 1
                                txtUpdateDescription.Text = txtUpdateDescription.Text & arr(i) & Chr(13) & Chr(10)
                            Next
                            txtUpdateDescription.Visible = True
                            btnGotoDownloadPage.Visible = True
                        Else
                            MsgBox("نگارش جدیدی موجود نیست.", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "به روز رسانی")
                            btnGotoDownloadPage.Tag = ""
                        End If
                    End If
                End If
            End If
        End If
        ' Cleared on every completed path so the next check starts from empty data.
        strUpdateData = ""
    End Sub

    ''' <summary>
    ''' Disposes the two picture images and each child control before disposing the form itself.
    ''' </summary>
    Private Sub frmAbout_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PictureBox1.Image.Dispose()
        PictureBox2.Image.Dispose()
        For Each c As Control In Me.Controls
            c.Dispose()
        Next
        Me.Dispose(True)
        GC.Collect()
        Me.Dispose(True)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://vendor-online.example/")
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Shows Major.Minor.Build of the assembly version; the Revision part is left out.
        lblVersion.Text = "نگارش " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build
        lblVersion.Text &= " قابل حمل (پرتابل)"

        LoadDFData()

        ' The saved key is shown in the box. When it already validates, the key box and Register
        ' button are locked.
        txtRegistrationKey.Text = Functions.GetRegistrationKey()
        If Registration.IsRegistered() = True Then
            btnRegister.Enabled = False
            txtRegistrationKey.Enabled = False
        Else
            btnRegister.Enabled = True
            txtRegistrationKey.Enabled = True
        End If

        ' Cancellation and progress reporting are off, so the only feedback is the progress bar
        ' that the click handler toggles.
        BG = New System.ComponentModel.BackgroundWorker
        BG.WorkerSupportsCancellation = False
        BG.WorkerReportsProgress = False
    End Sub

    Private Sub btnGetRegistrationKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetRegistrationKey.Click
        Process.Start("http://vendor-online.example/products/software_jalalicalendar/registrationcode")
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        ' A valid key is saved before the wallpaper is refreshed. The settings are checked in
        ' order: calendar wallpaper first, then automatic wallpaper change, and otherwise the
        ' wallpaper is reset.
        If Registration.Registered(txtRegistrationKey.Text) = True Then
            Functions.SaveRegistrationKey(txtRegistrationKey.Text)
            If My.Settings.CalPaperPrint = True Then
                WallpaperChanger.MakeWallpaperCal()
            ElseIf My.Settings.DesktopWallpaperAutoChange = True Then
                WallpaperChanger.SetNextWallpaper()
            Else
                WallpaperChanger.ResetWallpaper()
            End If
            MsgBox("کد فعال سازی معتبر است. به خاطر فعال سازی برنامه از شما متشکریم.", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "فعال سازی")
            btnGetRegistrationKey.Enabled = False
            txtRegistrationKey.Enabled = False
        Else
            MsgBox("کد فعال سازی نامعتبر است!", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading, "فعال سازی")
        End If
    End Sub

    Private Sub btnCheckForUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckForUpdate.Click
        ' RunWorkerAsync throws while the worker is busy, so repeated clicks during a check do
        ' nothing. The reset steps hide results from any earlier check.
        If BG.IsBusy = False Then
            strUpdateData = ""
            btnGotoDownloadPage.Tag = ""
            ProgressBar1.Visible = True
            txtUpdateDescription.Text = ""
            txtUpdateDescription.Visible = False
            btnGotoDownloadPage.Visible = False
            BG.RunWorkerAsync()
        End If
    End Sub

    Private Sub btnGotoDownloadPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGotoDownloadPage.Click
        ' A Tag that is unset (Nothing) compares equal to "" in Visual Basic, so before any check,
        ' or when no valid http/https link was given, the home page opens.
        If btnGotoDownloadPage.Tag = "" OrElse Not IsWebLink(btnGotoDownloadPage.Tag.ToString) Then
            Process.Start("http://vendor-online.example/")
        Else
            Process.Start(btnGotoDownloadPage.Tag)
        End If
    End Sub


    Private Sub linklblDownloadFromLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblDownloadFromLink.LinkClicked
        ' The link text comes from the decrypted data file, so it is opened only when it is an
        ' http or https URL.
        If IsWebLink(linklblDownloadFromLink.Text) Then
            Process.Start(linklblDownloadFromLink.Text)
        End If
    End Sub

    Private Sub PictureBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseClick
        ' Only a left click opens the site; other buttons are ignored, as in the follow-icon
        ' handlers below.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Process.Start("http://vendor-online.example/")
        End If
    End Sub

    Private Sub picFollowTwitter_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFollowTwitter.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Process.Start("https://twitter.com/exampleaccount")
        End If
    End Sub

    Private Sub picFollowFacebook_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFollowFacebook.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Process.Start("http://www.facebook.com/exampleaccount")
        End If
    End Sub

    Private Sub picFollowNewsLetter_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFollowNewsLetter.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Process.Start("http://vendor-online.example/newsletter/")
        End If
    End Sub
End Class
