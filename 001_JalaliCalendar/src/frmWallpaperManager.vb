''' <summary>
''' Lets the user manage wallpaper categories and calendar-wallpaper options, and persists them to a
''' backslash-delimited category file and to My.Settings. Load fills the category list from the
''' file, fills the two background combos from their PNG folders, and then copies settings into the
''' controls. Selecting a category lists its .jcl files, each of which holds an image path, and
''' selecting one of those files previews the image. Save copies the controls back into settings and
''' rewrites the category file, then asks WallpaperChanger to rebuild the calendar wallpaper. Load
''' and SaveChanges rely on the same layout for each combo, where index 0 is None and index 1 is
''' Random.
''' </summary>
Public Class frmWallpaperManager

#Region " Ini file handler "

    Public Sub ReadCategoryCollFromFile(ByVal livItem As ListView.ListViewItemCollection)
        ' Each line has the form Name\Description\Checked, for example "Nature\Landscapes\True",
        ' which matches what WriteCategoryCollToFile writes. If the file is missing, the method
        ' returns before Clear, so any existing items stay in the list.
        Dim ThemeIniPath As String = GetMeWallpaperCategoryDataFile()
        If Not My.Computer.FileSystem.FileExists(ThemeIniPath) Then Return

        livItem.Clear()

        Dim l() As String

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(ThemeIniPath)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters("\")

            Do Until MyReader.EndOfData
                Try
                    ' Lines that TextFieldParser cannot split throw MalformedLineException and are
                    ' skipped by the empty Catch.
                    l = MyReader.ReadFields()
                    If l(0).Trim <> "" Then
                        ' The trimmed name is the item key, so a repeated name keeps its first
                        ' line and ignores later ones.
                        If Not livItem.ContainsKey(l(0).Trim) Then
                            livItem.Add(l(0).Trim, l(0).Trim, "")
                            livItem(l(0).Trim).SubItems.Add(l(1))
                            ' The text "True" or "False" from Checked.ToString is converted
                            ' implicitly to Boolean here.
                            livItem(l(0).Trim).Checked = l(2)
                        End If
                    End If
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                End Try
            Loop
        End Using
    End Sub

    Public Sub WriteCategoryCollToFile(ByVal livItem As ListView.ListViewItemCollection)
        Dim ThemeIniPath As String = GetMeWallpaperCategoryDataFile()

        ' Writing an empty string with append set to False truncates the file, and the loop then
        ' appends one line per item in list order.
        My.Computer.FileSystem.WriteAllText(ThemeIniPath, "", False)
        For i As Integer = 0 To livItem.Count - 1
            My.Computer.FileSystem.WriteAllText(ThemeIniPath, livItem(i).Text & "\" & _
                                                 livItem(i).SubItems(1).Text & "\" & _
                                                 livItem(i).Checked.ToString & vbNewLine, True)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' This method only adds items and never clears the combos, so it runs once from Load. The
    ''' first two entries of each combo are placed before the file names so that index 0 means none
    ''' and index 1 means random.
    ''' </summary>
    Private Sub ReadCallPaperBGfiles()
        Dim FolderAddress As String = GetMeCalPaperBGFolder()
        Dim files As Collections.ObjectModel.ReadOnlyCollection(Of String) = _
            My.Computer.FileSystem.GetFiles(FolderAddress, FileIO.SearchOption.SearchTopLevelOnly, "*.png")
        Dim fileAddress As String
        Dim FileName As String
        With Me.cmbCalpaperBG
            .Items.Add("بدون پس زمینه")
            .Items.Add("تصادفی")
            For Each fileAddress In files
                ' Only the bare file name is shown. SaveChanges prepends the folder again, and
                ' Load strips it with GetName.
                FileName = My.Computer.FileSystem.GetName(fileAddress)
                .Items.Add(FileName)
            Next
        End With

        FolderAddress = GetMeCalPaperMonthBGFolder()
        files = My.Computer.FileSystem.GetFiles(FolderAddress, FileIO.SearchOption.SearchTopLevelOnly, "*.png")
        With Me.cmbCalPaperMonthBG
            .Items.Add("بدون پس زمینه")
            .Items.Add("تصادفی")
            For Each fileAddress In files
                FileName = My.Computer.FileSystem.GetName(fileAddress)
                .Items.Add(FileName)
            Next
        End With
    End Sub

    Private Sub SaveChanges()
        ' An unselected combo (index -1) is stored as position 0.
        If Me.cmbWallpaperPosiotionMode.SelectedIndex < 0 Then My.Settings.DesktopWallpaperImagePosition = 0 Else _
        My.Settings.DesktopWallpaperImagePosition = Me.cmbWallpaperPosiotionMode.SelectedIndex
        My.Settings.DesktopWallpaperChangeInterval = Convert.ToInt32(Me.nudInterval.Value)

        ' The mode is matched by the item's text, while Load selects it by index (0 minute, 1
        ' hour, 2 day), so the item order must match. Text matching none of the three cases leaves
        ' the stored mode unchanged.
        Select Case Me.dudDateInterval.Text
            Case "روز"
                My.Settings.DesktopWallpaperChangeIntervalMode = DateInterval.Day
            Case "دقیقه"
                My.Settings.DesktopWallpaperChangeIntervalMode = DateInterval.Minute
            Case "ساعت"
                My.Settings.DesktopWallpaperChangeIntervalMode = DateInterval.Hour
        End Select

        My.Settings.DesktopWallpaperDesktopBackgroundColor = Me.lblBGColor.BackColor
        My.Settings.CalPaperShowOtherDate = Me.chkCalPaperShowOtherDate.Checked
        My.Settings.DesktopWallpaperAutoChange = Me.chkAutoChangeWallpaper.Checked
        My.Settings.CalPaperPrint = Me.chkCalPaperPrint.Checked
        My.Settings.CalPaperMiniCal = Me.chkCalPaperMini.Checked
        My.Settings.CalPaperShowHoliday = Me.chkCalPaperShowHiliday.Checked
        My.Settings.CalPaperShowOtherEvent = Me.chkCalPaperShowOtherEvent.Checked
        My.Settings.CalPaperShowOughat = Me.chkCalPaperShowOughat.Checked

        ' Index -1 or 0 is stored as "None" and index 1 as "Random". Any other index stores the
        ' folder path joined directly to the chosen file name, for example the folder followed by
        ' "spring.png".
        Select Case Me.cmbCalpaperBG.SelectedIndex
            Case -1, 0
                My.Settings.CalPaperBG = "None"
            Case 1
                My.Settings.CalPaperBG = "Random"
            Case Else
                My.Settings.CalPaperBG = GetMeCalPaperBGFolder() & Me.cmbCalpaperBG.SelectedItem.ToString
        End Select

        Select Case Me.cmbCalPaperMonthBG.SelectedIndex
            Case -1, 0
                My.Settings.CalPaperMonthBG = "None"
            Case 1
                My.Settings.CalPaperMonthBG = "Random"
            Case Else
                My.Settings.CalPaperMonthBG = GetMeCalPaperMonthBGFolder() & Me.cmbCalPaperMonthBG.SelectedItem.ToString
        End Select

        ' Category checkboxes and descriptions are saved here. The settings themselves are written
        ' to disk only by the caller, btnSaveChanges_Click.
        WriteCategoryCollToFile(Me.livCategory.Items)

        ' This call runs last, after every setting and the category file have been updated.
        WallpaperChanger.MakeWallpaperCal()

    End Sub


#Region " Form Event "

    ''' <summary>
    ''' Dropping the preview bitmap releases the form's reference to the scaled copy.
    ''' </summary>
    Private Sub frmWallpaperManager_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.picPreview.Image = Nothing
    End Sub

    Private Sub frmWallpaperManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Categories and combo items must be loaded before the settings below select entries
        ' inside them.
        ReadCategoryCollFromFile(Me.livCategory.Items)
        ReadCallPaperBGfiles()

        If Me.livCategory.Items.Count > 0 Then Me.livCategory.Items(0).Selected = True

        ' Out-of-range stored values fall back to defaults: a position outside 0..5 becomes 0, and
        ' an interval outside 1..60 becomes 10.
        Me.cmbWallpaperPosiotionMode.SelectedIndex = IIf(My.Settings.DesktopWallpaperImagePosition < 0 Or My.Settings.DesktopWallpaperImagePosition > 5, 0, My.Settings.DesktopWallpaperImagePosition)
        Me.nudInterval.Value = IIf(My.Settings.DesktopWallpaperChangeInterval > 60 Or My.Settings.DesktopWallpaperChangeInterval < 1, 10, My.Settings.DesktopWallpaperChangeInterval)

        Select Case My.Settings.DesktopWallpaperChangeIntervalMode
            Case DateInterval.Minute
                Me.dudDateInterval.SelectedIndex = 0
            Case DateInterval.Hour
                Me.dudDateInterval.SelectedIndex = 1
            Case Else
                Me.dudDateInterval.SelectedIndex = 2
        End Select

        Dim CalPaperBG As String = My.Settings.CalPaperBG
        Select Case CalPaperBG
            Case "None"
                Me.cmbCalpaperBG.SelectedIndex = 0
            Case "Random"
                Me.cmbCalpaperBG.SelectedIndex = 1
            Case Else
                ' A stored full path is reduced to its file name. If that PNG is no longer in the
                ' folder, the selection falls back to None.
                Dim FileName As String = My.Computer.FileSystem.GetName(My.Settings.CalPaperBG)
                If Me.cmbCalpaperBG.Items.Contains(FileName) Then
                    Me.cmbCalpaperBG.SelectedItem = FileName
                Else
                    Me.cmbCalpaperBG.SelectedIndex = 0
                End If
        End Select

        Dim CalPaperMonthBG As String = My.Settings.CalPaperMonthBG
        Select Case CalPaperMonthBG
            Case "None"
                Me.cmbCalPaperMonthBG.SelectedIndex = 0
            Case "Random"
                Me.cmbCalPaperMonthBG.SelectedIndex = 1
            Case Else
                Dim FileName As String = My.Computer.FileSystem.GetName(My.Settings.CalPaperMonthBG)
                If Me.cmbCalPaperMonthBG.Items.Contains(FileName) Then
                    Me.cmbCalPaperMonthBG.SelectedItem = FileName
                Else
                    Me.cmbCalPaperMonthBG.SelectedIndex = 0
                End If
        End Select

        Me.lblBGColor.BackColor = My.Settings.DesktopWallpaperDesktopBackgroundColor
        Me.chkAutoChangeWallpaper.Checked = My.Settings.DesktopWallpaperAutoChange
        Me.chkCalPaperPrint.Checked = My.Settings.CalPaperPrint
        Me.chkCalPaperMini.Checked = My.Settings.CalPaperMiniCal
        Me.chkCalPaperShowOtherDate.Checked = My.Settings.CalPaperShowOtherDate
        Me.chkCalPaperShowHiliday.Checked = My.Settings.CalPaperShowHoliday
        Me.chkCalPaperShowOtherEvent.Checked = My.Settings.CalPaperShowOtherEvent
        Me.chkCalPaperShowOughat.Checked = My.Settings.CalPaperShowOughat
    End Sub

    Private Sub livCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livCategory.SelectedIndexChanged
        Me.livFiles.Items.Clear()
        Me.picPreview.Image = Nothing
        Me.lblImageDescription.Text = ""

        ' Zero or several selected categories leave the file list empty.
        If Me.livCategory.SelectedItems.Count <> 1 Then Return

        ' Each category's files live in a subfolder named "img-" followed by the category name.
        Dim FolderAddress As String = GetMeWallpaperCategoryFolder() & "img-" & Me.livCategory.SelectedItems(0).Text
        Dim files As Collections.ObjectModel.ReadOnlyCollection(Of String) = _
            My.Computer.FileSystem.GetFiles(FolderAddress, FileIO.SearchOption.SearchTopLevelOnly, "*.jcl")

        Me.livFiles.Items.Clear()

        If files.Count <= 0 Then Return

        Dim filename As String
        Dim fileAddress As String
        For Each fileAddress In files
            ' The last four characters, the ".jcl" extension, are cut off before the name is
            ' taken, so "a\b\sea.jcl" is shown as "sea".
            filename = My.Computer.FileSystem.GetName(Microsoft.VisualBasic.Left(fileAddress, fileAddress.Length - 4))
            ' A .jcl file's whole text is treated as a path relative to the images folder. The
            ' full path becomes both the item key and its Tag, which the preview and double-click
            ' handlers read.
            Dim FullFileName As String = GetMeWallpaperImagesFolder() & My.Computer.FileSystem.ReadAllText(fileAddress)
            Me.livFiles.Items.Add(FullFileName, filename, "")
            Me.livFiles.Items(FullFileName).Tag = FullFileName
        Next


        If Me.livFiles.Items.Count > 0 Then Me.livFiles.Items(0).Selected = True
    End Sub

    Private Sub btnChangeWallpaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeWallpaper.Click
        WallpaperChanger.SetNextWallpaper()
    End Sub

    Private Sub livFiles_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livFiles.MouseDoubleClick
        ' Only a left double-click applies a wallpaper, and it uses the first selected file's
        ' image path from its Tag.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return

        If Me.livFiles.SelectedItems.Count <= 0 Then Return

        Dim FicName As String = Me.livFiles.SelectedItems(0).Tag
        WallpaperChanger.MakeAndChangeWallpaperCal(FicName)

    End Sub

    Private Sub livFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livFiles.SelectedIndexChanged
        Me.picPreview.Image = Nothing
        Me.lblImageDescription.Text = " "

        ' The preview is shown only when exactly one file is selected. Otherwise it stays cleared.
        If Me.livFiles.SelectedItems.Count <= 0 Or Me.livFiles.SelectedItems.Count > 1 Then Return

        Dim FicName As String = Me.livFiles.SelectedItems(0).Tag
        Dim img As Image = Nothing
        Try
            img = ReadImageFile(FicName)

            Dim imgHeight As Integer = img.Height
            Dim imgWidth As Integer = img.Width

            Dim intWidth As Integer
            Dim intHeight As Integer

            ' The image is scaled to the preview width first, and is refitted to the height only
            ' if it is too tall. A 1920x1080 image in a 400x300 box becomes 400x225. A 1000x2000
            ' image first gets height 800, which is too tall, so it becomes 150x300.
            intWidth = Me.picPreview.Width
            intHeight = (imgHeight * intWidth) / imgWidth
            If intHeight > Me.picPreview.Height Then
                intHeight = Me.picPreview.Height
                intWidth = (imgWidth * intHeight) / (imgHeight)
            End If

            ' The Bitmap constructor draws a separate scaled copy, which is why the source image
            ' can be disposed in Finally while the copy stays shown.
            Dim bm As New Bitmap(img, intWidth, intHeight)
            Me.picPreview.Image = bm

            Me.lblImageDescription.Text = imgWidth.ToString & " x " & imgHeight.ToString

        Catch ex As Exception

        Finally
            If img IsNot Nothing Then img.Dispose()
        End Try


    End Sub

    Private Sub btnSelectBGColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectBGColor.Click
        Dim d As New ColorDialog
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then _
            Me.lblBGColor.BackColor = d.Color
    End Sub

    Private Sub btnCalPaperSelectPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalPaperSelectPosition.Click
        frmCalPaperPosition.Show()
    End Sub

    Private Sub btnSaveChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveChanges.Click
        SaveChanges()
        My.Settings.Save()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBrowsCalBGFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsCalBGFolder.Click
        ' Starting a process with a folder path opens that folder in the Windows shell so the user
        ' can add or remove files.
        Process.Start(GetMeCalPaperBGFolder)
    End Sub

    Private Sub btnBrowsCalMonthBGFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsCalMonthBGFolder.Click
        Process.Start(GetMeCalPaperMonthBGFolder)
    End Sub

    Private Sub btnAddWallpaperImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddWallpaperImages.Click
        Process.Start(GetMeWallpaperImagesFolder)
    End Sub

    ''' <summary>
    ''' In mini calendar mode, the background and content options are disabled. SaveChanges still
    ''' saves their current values.
    ''' </summary>
    Private Sub chkCalPaperMini_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCalPaperMini.CheckedChanged
        Me.cmbCalpaperBG.Enabled = Not Me.chkCalPaperMini.Checked
        Me.chkCalPaperShowHiliday.Enabled = Not Me.chkCalPaperMini.Checked
        Me.chkCalPaperShowOtherDate.Enabled = Not Me.chkCalPaperMini.Checked
        Me.chkCalPaperShowOtherEvent.Enabled = Not Me.chkCalPaperMini.Checked
        Me.chkCalPaperShowOughat.Enabled = Not Me.chkCalPaperMini.Checked
    End Sub

    Private Sub btnRefreshCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshCategory.Click
        Me.livFiles.Items.Clear()
        Try
            ' The whole category folder is deleted before the rescan runs and its waiting dialog
            ' is shown modally. After that, the category file is read again.
            My.Computer.FileSystem.DeleteDirectory(GetMeWallpaperCategoryFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
            frmAddCategoryWaiting.StartScanDirectory(GetMeWallpaperImagesFolder)
            frmAddCategoryWaiting.ShowDialog(Me)

            ReadCategoryCollFromFile(Me.livCategory.Items)

            If Me.livCategory.Items.Count > 0 Then Me.livCategory.Items(0).Selected = True
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
