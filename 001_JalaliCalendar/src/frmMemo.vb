''' <summary>
''' Shows the memo saved for the current Jalali date in a small skinned window that the user can
''' drag by its header. SetSkin runs on Load and paints the three panels either from built-in
''' resources or from the active skin's folder. MakeMemoWindow reads the date's memo file and sizes
''' the window, or closes it when no file exists, and records the outcome in the shared flag
''' blnMemoPanelShown. Menu items pass position saving and window arrangement to frmMain, while a
''' double-click or the edit menu opens frmMemories on the same date.
''' </summary>
Public Class frmMemo
    ''' <summary>
    ''' The cursor offset inside the header is captured on a left-button press, and MouseMove
    ''' measures drag distance from it.
    ''' </summary>
    Dim intXmove As Integer
    Dim intYmove As Integer
    Public Sub SetSkin()
        ' Old images are disposed before reassignment. The Try swallows the exception raised when
        ' a panel has no image set.
        Try
            panelHeader.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            panelBody.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            panelFooter.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Dim imgTitlePath As String = ""
        ' An empty skin name selects the built-in images. Otherwise each panel loads header, body
        ' or footer.png from the skin folder only when the skin flags that image and the file
        ' exists, and is left without an image otherwise.
        If currentSkin.EnName = "" Then
            Me.panelHeader.BackgroundImage = My.Resources.header
            Me.panelFooter.BackgroundImage = My.Resources.footer
            Me.panelBody.BackgroundImage = My.Resources.body
        Else
            imgTitlePath = GetMeSkinsFolder() & currentSkin.EnName & "\header.png"
            ' VB's And does not short-circuit, so FileExists is evaluated even when the skin flag
            ' is False.
            If currentSkin.hasTitleImage And My.Computer.FileSystem.FileExists(imgTitlePath) Then
                Me.panelHeader.BackgroundImage = Image.FromFile(imgTitlePath)
                Me.panelHeader.BackgroundImageLayout = My.Settings.SkinTitleImageLayout
            Else
                Me.panelHeader.BackgroundImage = Nothing
            End If
            imgTitlePath = GetMeSkinsFolder() & currentSkin.EnName & "\body.png"
            If currentSkin.hasBodyImage And My.Computer.FileSystem.FileExists(imgTitlePath) Then
                Me.panelBody.BackgroundImage = Image.FromFile(imgTitlePath)
                Me.panelBody.BackgroundImageLayout = My.Settings.SkinBodyImageLayout
            Else
                Me.panelBody.BackgroundImage = Nothing
            End If
            imgTitlePath = GetMeSkinsFolder() & currentSkin.EnName & "\footer.png"
            If currentSkin.hasFooterImage And My.Computer.FileSystem.FileExists(imgTitlePath) Then
                Me.panelFooter.BackgroundImage = Image.FromFile(imgTitlePath)
                Me.panelFooter.BackgroundImageLayout = My.Settings.SkinFooterImageLayout
            Else
                Me.panelFooter.BackgroundImage = Nothing
            End If
        End If
        ' Both branches set BackColor to TransparentColor. Only transparent skins also make it the
        ' TransparencyKey, so pixels of that color show through.
        If currentSkin.Transparent Then
            Me.BackColor = currentSkin.TransparentColor
            Me.TransparencyKey = currentSkin.TransparentColor
        Else
            Me.BackColor = currentSkin.TransparentColor
            Me.TransparencyKey = Nothing
        End If
        Me.panelHeader.BackColor = currentSkin.TiTleBackColor
        Me.lblMemoTitle.ForeColor = currentSkin.TitleFontColor
        Me.lblMemoTitle.BackColor = Color.Transparent
        Me.panelBody.BackColor = currentSkin.BodyBackColor
        Me.lblMemo.ForeColor = currentSkin.BodyFontColor
        Me.lblMemo.BackColor = Color.Transparent
        Me.panelFooter.BackColor = currentSkin.FooterBackColor
        ' DeskCalOpacity is a percentage, so a setting of 85 gives an Opacity of 0.85.
        Me.Opacity = My.Settings.DeskCalOpacity / 100
    End Sub
    Public Sub MakeMemoWindow()
        MakeMemo()
        ' The height is the sum of the three panel heights, and the width is fixed.
        Me.Height = Me.panelHeader.Height + Me.panelFooter.Height + Me.panelBody.Height
        Me.Width = 180
    End Sub
    Private Sub MakeMemo()
        Dim MemoFileName As String
        Dim MemoContent As String = ""
        ' The file name is Year_-Month_-Day_.jcl with no zero padding, so the memo editor must
        ' write names in the same form for them to be found.
        MemoFileName = GetMeMemoFolder() & CurrentJalaliDate.Year_.ToString & "-" & CurrentJalaliDate.Month_.ToString & "-" & CurrentJalaliDate.Day_.ToString & ".jcl"
        Me.lblMemo.Visible = False
        If My.Computer.FileSystem.FileExists(MemoFileName) Then
            MemoContent = My.Computer.FileSystem.ReadAllText(MemoFileName)
            Me.lblMemo.Text = MemoContent
            Me.lblMemo.Visible = True
            blnMemoPanelShown = True
        Else
            ' With no memo for the date, the window closes itself and the flag tells other code
            ' that no memo panel is showing.
            Me.Close()
            blnMemoPanelShown = False
        End If
    End Sub
    Private Sub lblMemoTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMemoTitle.MouseDown, panelHeader.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            intXmove = e.X
            intYmove = e.Y
        End If

    End Sub

    Private Sub lblMemoTitle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMemoTitle.MouseMove, panelHeader.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim intX As Integer = e.X
            Dim intY As Integer = e.Y
            ' e.X and e.Y are relative to the header, which moves with the form. Pressing at
            ' (10,5) and moving to (25,8) shifts the window 15 right and 3 down, which keeps the
            ' grab point under the cursor.
            Me.Top = Me.Top + (intY - intYmove)
            Me.Left = Me.Left + (intX - intXmove)
        End If
    End Sub

    Private Sub frmMemo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'releasing system resources before closing
        Try
            panelHeader.BackgroundImage.Dispose()
        Catch ex As Exception

        End Try
        Try
            panelBody.BackgroundImage.Dispose()
        Catch ex As Exception

        End Try
        Try
            panelFooter.BackgroundImage.Dispose()
        Catch ex As Exception

        End Try
        ' References are cleared so the panels never paint images that were just disposed.
        panelHeader.BackgroundImage = Nothing
        panelBody.BackgroundImage = Nothing
        panelFooter.BackgroundImage = Nothing
        ' Only two levels of controls are disposed explicitly, children and their direct children,
        ' before the form itself.
        For Each ctl As Control In Me.Controls
            For Each dctl As Control In ctl.Controls
                dctl.Dispose()
            Next
            ctl.Dispose()
        Next
        Me.Dispose(True)
        GC.Collect()
    End Sub
    Private Sub frmMemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetSkin()
    End Sub
    ''' <summary>
    ''' The clicked item's Tag names the arrange mode. The current position is stored as a Custom
    ''' location before frmMain arranges the windows relative to it.
    ''' </summary>
    Private Sub menuArrangeWindowsCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuArrangeWindowsToButtom.Click, menuArrangeWindowsToRight.Click
        Dim sender2 As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim arrangeType As String = CStr(sender2.Tag)
        My.Settings.DeskCalFormX = Me.Left
        My.Settings.DeskCalFormY = Me.Top
        My.Settings.DeskCalPosition = "Custom"
        My.Settings.DeskCalArrangeMode = arrangeType
        frmMain.SetWindowsPosition(Me.Top, Me.Left, arrangeType)
    End Sub

    Private Sub menuSaveWindowsLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSaveWindowsLocation.Click
        frmMain.SaveWindowsLocation()
    End Sub

    Private Sub lblMemo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMemo.DoubleClick
        ' The current date is copied into frmMemories before it is shown, so it opens on this
        ' day's memos.
        frmMemories.NewMemoDay = CurrentJalaliDate.Day_
        frmMemories.NewMemoMonth = CurrentJalaliDate.Month_
        frmMemories.NewMemoYear = CurrentJalaliDate.Year_
        frmMemories.Show()
        frmMemories.GotoShowAllMemoPanel()
    End Sub

    Private Sub menuItemEditMemo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditMemo.Click
        frmMemories.NewMemoDay = CurrentJalaliDate.Day_
        frmMemories.NewMemoMonth = CurrentJalaliDate.Month_
        frmMemories.NewMemoYear = CurrentJalaliDate.Year_
        frmMemories.Show()
        frmMemories.GotoShowAllMemoPanel()
    End Sub
End Class
