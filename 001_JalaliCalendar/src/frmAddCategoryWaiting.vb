''' <summary>
''' Scans a chosen directory tree on a background worker and turns each folder holding .jpg, .jpeg
''' or .bmp images into a category. StartScanDirectory stores the root and starts the worker. DoWork
''' visits the root and then every subfolder through AddFolderToCategory, which adds one checked
''' item per category to a hidden ListView. Fields written on the worker thread carry counts and
''' names, and the ProgressChanged handler reads them to update two bars and two labels. When the
''' worker finishes, including after a cancel, the collected items are written out and the form
''' closes.
''' </summary>
Public Class frmAddCategoryWaiting


    Private WithEvents BG As System.ComponentModel.BackgroundWorker

    Private strRootDirectory As String
    Private livTemp As ListView
    Private totalFolder As Integer
    Private progressFolder As Integer
    Private totalFiles As Integer
    Private progressFiles As Integer
    Private FolderNameInProgress As String
    Private FileNameInProgress As String

    Private Sub BG_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        livTemp = New ListView
        Dim Folders As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetDirectories(strRootDirectory, FileIO.SearchOption.SearchAllSubDirectories)
        ' The root folder is counted as well, so three subfolders give totalFolder 4 and the label
        ' runs from 1 to 4.
        totalFolder = Folders.Count + 1
        progressFolder = 1
        Dim i As Integer
        i = 0
        FolderNameInProgress = My.Computer.FileSystem.GetName(strRootDirectory)
        BG.ReportProgress(i, "Folder")
        AddFolderToCategory(strRootDirectory)
        Dim count As Integer = 0
        ' CancellationPending is checked before each folder, so Cancel stops the scan between
        ' folders.
        While count < Folders.Count And BG.CancellationPending = False
            progressFolder = count + 2
            If totalFolder = 0 Then
                i = 100
            Else
                ' This is the percent reached before the current folder. With totalFolder 4, count
                ' 0 gives 25 and count 2 gives 75, and the Double result is rounded into the
                ' Integer.
                i = (count + 1) / totalFolder * 100
            End If
            FolderNameInProgress = My.Computer.FileSystem.GetName(Folders(count))
            BG.ReportProgress(i, "Folder")
            AddFolderToCategory(Folders(count))
            count += 1
        End While
    End Sub

    Private Sub BG_WorkProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BG.ProgressChanged


        ' UserState tells which bar to update. The label text comes from the shared fields, not
        ' from the event arguments.
        If CStr(e.UserState) = "Folder" Then
            lblFolderProgress.Text = progressFolder.ToString & " از " & totalFolder.ToString & " ؛ " & FolderNameInProgress
            ' A value outside 0 to 100 is shown as a full bar instead of being assigned to Value.
            If e.ProgressPercentage >= 0 And e.ProgressPercentage <= 100 Then
                progressTotal.Value = e.ProgressPercentage
            Else
                progressTotal.Value = 100
            End If
        ElseIf CStr(e.UserState) = "File" Then
            lblFileProgress.Text = progressFiles.ToString & " از " & totalFiles.ToString & " ؛ " & FileNameInProgress
            If e.ProgressPercentage >= 0 And e.ProgressPercentage <= 100 Then
                progressDetails.Value = e.ProgressPercentage
            Else
                progressDetails.Value = 100
            End If

        End If

    End Sub

    Private Sub BG_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        ' This runs after a normal finish and after a cancellation alike, so a cancelled scan
        ' still saves the categories gathered so far.
        frmWallpaperManager.WriteCategoryCollToFile(livTemp.Items)
        Me.Close()
    End Sub

    Public Sub StartScanDirectory(ByVal strRootPath As String)
        ' The worker is created on first use. Closing the form disposes it and sets it to Nothing,
        ' so a later call builds a fresh one. A call made while the worker is busy is ignored.
        If BG Is Nothing Then
            BG = New System.ComponentModel.BackgroundWorker
            BG.WorkerSupportsCancellation = True
            BG.WorkerReportsProgress = True
        End If
        If BG.IsBusy = False Then
            strRootDirectory = strRootPath
            BG.RunWorkerAsync()
        End If

    End Sub

    Private Sub AddFolderToCategory(ByVal strFolder As String)
        Dim strName As String = My.Computer.FileSystem.GetName(strFolder)
        ' A path with no final name part becomes Main.
        If strName = "" Then strName = "Main"
        Dim numAvailableName As Integer = 1
        ' A taken name gets the first free numeric suffix, so if Sea and Sea_1 exist, the new name
        ' is Sea_2.
        If livTemp.Items.ContainsKey(strName.ToLower) Then
            While livTemp.Items.ContainsKey(strName & "_" & numAvailableName.ToString)
                numAvailableName += 1
            End While
            strName = strName & "_" & numAvailableName.ToString
        End If

        Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(strFolder, FileIO.SearchOption.SearchTopLevelOnly, "*.jpg", "*.jpeg", "*.bmp")
        totalFiles = files.Count
        ' A folder without images adds no category and leaves the file bar untouched.
        If totalFiles = 0 Then Exit Sub
        Dim strWallpaperCatFilesFolder As String = Functions.GetMeWallpaperCategoryFolder & "img-" & strName
        ' When the category folder already exists, this folder is skipped without adding an item.
        If Not My.Computer.FileSystem.DirectoryExists(strWallpaperCatFilesFolder) Then
            ' An exception ends only this folder, and the scan moves on. An item added before the
            ' failure is removed from the list.
            Try
                My.Computer.FileSystem.CreateDirectory(strWallpaperCatFilesFolder)
                livTemp.Items.Add(strName, strName, "")
                livTemp.Items(strName).Checked = True
                Dim cnt As Integer = 0
                Dim strMainFolder As String = Functions.GetMeWallpaperImagesFolder
                While cnt < files.Count And BG.CancellationPending = False
                    Dim strWallpaperName As String = My.Computer.FileSystem.GetName(files(cnt))
                    ' The images folder prefix is removed, keeping the name's case.
                    ' "D:\Wall\Sea\a.jpg" under "D:\Wall\" becomes "Sea\a.jpg".
                    Dim strRelativePath As String = files(cnt).Substring(strMainFolder.Length)
                    Dim strWallpaperPath As String = Functions.GetMeWallpaperCategoryFolder & "img-" & strName & "\" & strWallpaperName & ".jcl"
                    ' Each image gets its own .jcl text file named after it, holding only its
                    ' relative path.
                    My.Computer.FileSystem.WriteAllText(strWallpaperPath, strRelativePath, False)
                    progressFiles = cnt + 1
                    FileNameInProgress = strWallpaperName
                    ' For example, the 2nd of 8 files reports 25.
                    Dim prg As Integer = IIf(totalFiles = 0, 100, (progressFiles / totalFiles) * 100)
                    BG.ReportProgress(prg, "File")
                    cnt += 1
                End While
                ' The second column records how many files were written, which is fewer than were
                ' found if the scan was cancelled partway through the folder.
                livTemp.Items(strName).SubItems.Add(cnt)
            Catch ex As Exception
                If livTemp.Items.ContainsKey(strName) Then livTemp.Items.RemoveByKey(strName)
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancellation is only requested here. The loops stop at their next check, and the
        ' completion handler still runs.
        If BG.CancellationPending = False Then
            BG.CancelAsync()
        End If
    End Sub
    Private Sub frmAddCategoryWaiting_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BG.Dispose()
        BG = Nothing
        livTemp.Dispose()
        livTemp = Nothing
    End Sub

    Private Sub frmAddCategoryWaiting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Bars and labels are cleared so the form starts empty until the first progress report.
        progressTotal.Value = 0
        progressDetails.Value = 0
        lblFileProgress.Text = ""
        lblFolderProgress.Text = ""
    End Sub
End Class
